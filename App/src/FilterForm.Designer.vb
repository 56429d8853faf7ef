Partial NotInheritable Class FilterForm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FilterForm))
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.FirstBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ThirdBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FourthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ThirdStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.SixthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FifthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SeventhBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.NinthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.EighthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PageCountItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OptionsItem = New DevExpress.XtraBars.BarSubItem()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ListItem = New DevExpress.XtraBars.BarSubItem()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.FirstStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.SecondCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.FirstCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.FourthStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.FilterTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TenthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.MainTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.EighthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CategoryLookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.CountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.NinthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EighthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SixthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SeventhButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProductSearch = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ProductGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SeventhLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FourthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CustomerSearch = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SixthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FifthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FifthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TypeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ThirdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FourthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.RowContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.MainTabPage.SuspendLayout()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookUp2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RowContextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.AllowCustomization = False
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.SecondaryBar})
        Me.MainBarManager.DockControls.Add(Me.TopDockControl)
        Me.MainBarManager.DockControls.Add(Me.BottomDockControl)
        Me.MainBarManager.DockControls.Add(Me.LeftDockControl)
        Me.MainBarManager.DockControls.Add(Me.RightDockControl)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FifthBarButton, Me.FirstBarButton, Me.SecondBarButton, Me.ThirdBarButton, Me.FourthBarButton, Me.EighthBarButton, Me.FirstStaticItem, Me.SecondStaticItem, Me.ThirdStaticItem, Me.SixthBarButton, Me.SeventhBarButton, Me.NinthBarButton, Me.SaveItem, Me.PageCountItem, Me.OptionsItem, Me.ExportItem, Me.ListItem, Me.DeleteItem})
        Me.MainBarManager.MainMenu = Me.MainBar
        Me.MainBarManager.MaxItemId = 27
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SecondCheckEdit, Me.FirstCheckEdit})
        Me.MainBarManager.StatusBar = Me.SecondaryBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Positive Reporting Img Collection"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FirstBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SecondBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SecondStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ThirdBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.FourthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ThirdStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SixthBarButton, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FifthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SeventhBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.NinthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.EighthBarButton)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Positive Reporting Img Collection"
        '
        'FirstBarButton
        '
        Me.FirstBarButton.Caption = "New Purchase NRP"
        Me.FirstBarButton.Id = 1
        Me.FirstBarButton.ImageOptions.Image = ImageResources.LoadBitmap089()
        Me.FirstBarButton.Name = "FirstBarButton"
        '
        'SecondBarButton
        '
        Me.SecondBarButton.Caption = "P8 Order"
        Me.SecondBarButton.Id = 2
        Me.SecondBarButton.ImageOptions.Image = ImageResources.LoadBitmap092()
        Me.SecondBarButton.Name = "SecondBarButton"
        '
        'SecondStaticItem
        '
        Me.SecondStaticItem.Caption = "DATE & TIME :"
        Me.SecondStaticItem.Id = 10
        Me.SecondStaticItem.Name = "SecondStaticItem"
        Me.SecondStaticItem.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ThirdBarButton
        '
        Me.ThirdBarButton.Caption = "CUST. CODE :"
        Me.ThirdBarButton.Id = 3
        Me.ThirdBarButton.ImageOptions.Image = ImageResources.LoadBitmap091()
        Me.ThirdBarButton.Name = "ThirdBarButton"
        '
        'FourthBarButton
        '
        Me.FourthBarButton.Caption = "Customer"
        Me.FourthBarButton.Id = 4
        Me.FourthBarButton.ImageOptions.Image = ImageResources.LoadBitmap090()
        Me.FourthBarButton.Name = "FourthBarButton"
        '
        'ThirdStaticItem
        '
        Me.ThirdStaticItem.Caption = "NSO : TBA"
        Me.ThirdStaticItem.Id = 11
        Me.ThirdStaticItem.Name = "ThirdStaticItem"
        Me.ThirdStaticItem.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'SixthBarButton
        '
        Me.SixthBarButton.Caption = "New Purchase POS"
        Me.SixthBarButton.Id = 12
        Me.SixthBarButton.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.SixthBarButton.Name = "SixthBarButton"
        Me.SixthBarButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "New Purchase POS"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Shortcut key: F5"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.SixthBarButton.SuperTip = SuperToolTip1
        '
        'FifthBarButton
        '
        Me.FifthBarButton.Caption = "Kertas WIP2"
        Me.FifthBarButton.Id = 0
        Me.FifthBarButton.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.FifthBarButton.Name = "FifthBarButton"
        Me.FifthBarButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.FifthBarButton.ShortcutKeyDisplayString = "F4"
        ToolTipTitleItem2.Text = "Kertas WIP2"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "F4"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.FifthBarButton.SuperTip = SuperToolTip2
        '
        'SeventhBarButton
        '
        Me.SeventhBarButton.Caption = "Reprint"
        Me.SeventhBarButton.Id = 13
        Me.SeventhBarButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.SeventhBarButton.Name = "SeventhBarButton"
        Me.SeventhBarButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Reprint"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Reprint PO document"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SeventhBarButton.SuperTip = SuperToolTip3
        '
        'NinthBarButton
        '
        Me.NinthBarButton.Caption = "Send"
        Me.NinthBarButton.Id = 14
        Me.NinthBarButton.ImageOptions.Image = ImageResources.GetBitmap093()
        Me.NinthBarButton.Name = "NinthBarButton"
        Me.NinthBarButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EighthBarButton
        '
        Me.EighthBarButton.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.EighthBarButton.Caption = "CUST. CODE :"
        Me.EighthBarButton.Id = 5
        Me.EighthBarButton.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.EighthBarButton.Name = "EighthBarButton"
        Me.EighthBarButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SecondaryBar
        '
        Me.SecondaryBar.BarName = "Status Bar"
        Me.SecondaryBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.SecondaryBar.DockCol = 0
        Me.SecondaryBar.DockRow = 0
        Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.SecondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PageCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OptionsItem)})
        Me.SecondaryBar.OptionsBar.AllowQuickCustomization = False
        Me.SecondaryBar.OptionsBar.DrawDragBorder = False
        Me.SecondaryBar.OptionsBar.UseWholeRow = True
        Me.SecondaryBar.Text = "Status Bar"
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "P8 Invoice"
        Me.SaveItem.Id = 21
        Me.SaveItem.ImageOptions.Image = ImageResources.GetBitmap1003()
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PageCountItem
        '
        Me.PageCountItem.Caption = "Delivery Order"
        Me.PageCountItem.Id = 22
        Me.PageCountItem.ImageOptions.Image = ImageResources.BitmapResource087()
        Me.PageCountItem.Name = "PageCountItem"
        Me.PageCountItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Label Box"
        Me.DeleteItem.Id = 26
        Me.DeleteItem.ImageOptions.Image = ImageResources.GetBitmap292()
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OptionsItem
        '
        Me.OptionsItem.Caption = "Sales Return"
        Me.OptionsItem.Id = 23
        Me.OptionsItem.ImageOptions.Image = ImageResources.BitmapResource066()
        Me.OptionsItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ListItem)})
        Me.OptionsItem.Name = "OptionsItem"
        Me.OptionsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExportItem
        '
        Me.ExportItem.Caption = "Entry"
        Me.ExportItem.Id = 24
        Me.ExportItem.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.ExportItem.Name = "ExportItem"
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ListItem
        '
        Me.ListItem.Caption = "Report"
        Me.ListItem.Id = 25
        Me.ListItem.ImageOptions.Image = ImageResources.GetBitmap1214()
        Me.ListItem.Name = "ListItem"
        Me.ListItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDockControl
        '
        Me.TopDockControl.CausesValidation = False
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
        Me.TopDockControl.Manager = Me.MainBarManager
        Me.TopDockControl.Size = New System.Drawing.Size(831, 24)
        '
        'BottomDockControl
        '
        Me.BottomDockControl.CausesValidation = False
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDockControl.Location = New System.Drawing.Point(0, 312)
        Me.BottomDockControl.Manager = Me.MainBarManager
        Me.BottomDockControl.Size = New System.Drawing.Size(831, 26)
        '
        'LeftDockControl
        '
        Me.LeftDockControl.CausesValidation = False
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDockControl.Location = New System.Drawing.Point(0, 24)
        Me.LeftDockControl.Manager = Me.MainBarManager
        Me.LeftDockControl.Size = New System.Drawing.Size(0, 288)
        '
        'RightDockControl
        '
        Me.RightDockControl.CausesValidation = False
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDockControl.Location = New System.Drawing.Point(831, 24)
        Me.RightDockControl.Manager = Me.MainBarManager
        Me.RightDockControl.Size = New System.Drawing.Size(0, 288)
        '
        'FirstStaticItem
        '
        Me.FirstStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.FirstStaticItem.Id = 9
        Me.FirstStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.FirstStaticItem.Name = "FirstStaticItem"
        Me.FirstStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Payment Lock"
        ToolTipItem4.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem4.Appearance.Options.UseImage = True
        ToolTipItem4.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem4.LeftIndent = 6
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "This form is locked when the customer Payment exceeds 90 days"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        Me.FirstStaticItem.SuperTip = SuperToolTip4
        '
        'SecondCheckEdit
        '
        Me.SecondCheckEdit.AutoHeight = False
        Me.SecondCheckEdit.Name = "SecondCheckEdit"
        '
        'FirstCheckEdit
        '
        Me.FirstCheckEdit.AutoHeight = False
        Me.FirstCheckEdit.Name = "FirstCheckEdit"
        '
        'FourthStaticItem
        '
        Me.FourthStaticItem.AutoSize = DevExpress.XtraBars.BarStaticItemSize.None
        Me.FourthStaticItem.Caption = "DATE & TIME :"
        Me.FourthStaticItem.Id = 10
        Me.FourthStaticItem.Name = "FourthStaticItem"
        Me.FourthStaticItem.Size = New System.Drawing.Size(50, 0)
        Me.FourthStaticItem.TextAlignment = System.Drawing.StringAlignment.Center
        Me.FourthStaticItem.Width = 50
        '
        'FilterTextEdit
        '
        Me.FilterTextEdit.Location = New System.Drawing.Point(103, 3)
        Me.FilterTextEdit.MenuManager = Me.MainBarManager
        Me.FilterTextEdit.Name = "FilterTextEdit"
        Me.FilterTextEdit.Properties.ReadOnly = True
        Me.FilterTextEdit.Size = New System.Drawing.Size(23, 20)
        Me.FilterTextEdit.TabIndex = 22
        Me.FilterTextEdit.TabStop = False
        Me.FilterTextEdit.Visible = False
        '
        'TenthBarButton
        '
        Me.TenthBarButton.Caption = "New Purchase IPP"
        Me.TenthBarButton.Id = 16
        Me.TenthBarButton.ImageOptions.Image = ImageResources.BitmapResource084()
        Me.TenthBarButton.Name = "TenthBarButton"
        Me.TenthBarButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MainTabControl
        '
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 24)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedTabPage = Me.MainTabPage
        Me.MainTabControl.Size = New System.Drawing.Size(831, 288)
        Me.MainTabControl.TabIndex = 79
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.MainTabPage})
        '
        'MainTabPage
        '
        Me.MainTabPage.Controls.Add(Me.ActiveCheck)
        Me.MainTabPage.Controls.Add(Me.EighthButton)
        Me.MainTabPage.Controls.Add(Me.CategoryLookUp2)
        Me.MainTabPage.Controls.Add(Me.CountLabel)
        Me.MainTabPage.Controls.Add(Me.EndDateEdit)
        Me.MainTabPage.Controls.Add(Me.NinthLabel)
        Me.MainTabPage.Controls.Add(Me.TenthLabel)
        Me.MainTabPage.Controls.Add(Me.TitleEdit)
        Me.MainTabPage.Controls.Add(Me.StartDateEdit)
        Me.MainTabPage.Controls.Add(Me.EighthLabel)
        Me.MainTabPage.Controls.Add(Me.SixthButton)
        Me.MainTabPage.Controls.Add(Me.SeventhButton)
        Me.MainTabPage.Controls.Add(Me.ProductSearch)
        Me.MainTabPage.Controls.Add(Me.SeventhLabel)
        Me.MainTabPage.Controls.Add(Me.FourthButton)
        Me.MainTabPage.Controls.Add(Me.CustomerSearch)
        Me.MainTabPage.Controls.Add(Me.SixthLabel)
        Me.MainTabPage.Controls.Add(Me.FifthButton)
        Me.MainTabPage.Controls.Add(Me.FirstButton)
        Me.MainTabPage.Controls.Add(Me.SecondButton)
        Me.MainTabPage.Controls.Add(Me.ThirdButton)
        Me.MainTabPage.Controls.Add(Me.FifthLabel)
        Me.MainTabPage.Controls.Add(Me.CodeTextEdit)
        Me.MainTabPage.Controls.Add(Me.StatusLookUp)
        Me.MainTabPage.Controls.Add(Me.TypeLookUp)
        Me.MainTabPage.Controls.Add(Me.ThirdLabel)
        Me.MainTabPage.Controls.Add(Me.FourthLabel)
        Me.MainTabPage.Controls.Add(Me.CategoryLookUp)
        Me.MainTabPage.Controls.Add(Me.SecondLabel)
        Me.MainTabPage.Controls.Add(Me.FirstLabel)
        Me.MainTabPage.Controls.Add(Me.NumberEdit)
        Me.MainTabPage.Controls.Add(Me.SecondTextEdit)
        Me.MainTabPage.Controls.Add(Me.FilterGroup)
        Me.MainTabPage.Controls.Add(Me.FilterTextEdit)
        Me.MainTabPage.Name = "MainTabPage"
        Me.MainTabPage.Size = New System.Drawing.Size(829, 263)
        Me.MainTabPage.Text = "ESS Order"
        '
        'ActiveCheck
        '
        Me.ActiveCheck.Location = New System.Drawing.Point(333, 3)
        Me.ActiveCheck.MenuManager = Me.MainBarManager
        Me.ActiveCheck.Name = "ActiveCheck"
        Me.ActiveCheck.Properties.Caption = "Suspend Invoice"
        Me.ActiveCheck.Size = New System.Drawing.Size(64, 20)
        ToolTipTitleItem6.Text = "Suspend Invoice"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Suspend Invoice"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.ActiveCheck.SuperTip = SuperToolTip5
        Me.ActiveCheck.TabIndex = 339
        '
        'EighthButton
        '
        Me.EighthButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.EighthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.EighthButton.Location = New System.Drawing.Point(372, 133)
        Me.EighthButton.Name = "EighthButton"
        Me.EighthButton.Size = New System.Drawing.Size(25, 20)
        Me.EighthButton.TabIndex = 338
        Me.EighthButton.TabStop = False
        Me.EighthButton.Text = "Add"
        '
        'CategoryLookUp2
        '
        Me.CategoryLookUp2.Location = New System.Drawing.Point(139, 133)
        Me.CategoryLookUp2.MenuManager = Me.MainBarManager
        Me.CategoryLookUp2.Name = "CategoryLookUp2"
        Me.CategoryLookUp2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookUp2.Properties.DropDownRows = 10
        Me.CategoryLookUp2.Properties.NullText = ""
        Me.CategoryLookUp2.Size = New System.Drawing.Size(233, 20)
        Me.CategoryLookUp2.TabIndex = 10
        '
        'CountLabel
        '
        Me.CountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CountLabel.Location = New System.Drawing.Point(11, 136)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(49, 13)
        Me.CountLabel.TabIndex = 337
        Me.CountLabel.Text = "Company"
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(139, 55)
        Me.EndDateEdit.MenuManager = Me.MainBarManager
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "yyyy-MM-dd HH:mm"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "yyyy-MM-dd HH:mm"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.MaskSettings.Set("mask", "yyyy-MM-dd HH:mm")
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Size = New System.Drawing.Size(90, 20)
        Me.EndDateEdit.TabIndex = 5
        '
        'NinthLabel
        '
        Me.NinthLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NinthLabel.Appearance.Options.UseFont = True
        Me.NinthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.NinthLabel.Location = New System.Drawing.Point(11, 58)
        Me.NinthLabel.Name = "NinthLabel"
        Me.NinthLabel.Size = New System.Drawing.Size(73, 13)
        Me.NinthLabel.TabIndex = 335
        Me.NinthLabel.Text = "Order Date 2"
        '
        'TenthLabel
        '
        Me.TenthLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TenthLabel.Appearance.Options.UseFont = True
        Me.TenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TenthLabel.Location = New System.Drawing.Point(11, 6)
        Me.TenthLabel.Name = "TenthLabel"
        Me.TenthLabel.Size = New System.Drawing.Size(83, 13)
        Me.TenthLabel.TabIndex = 333
        Me.TenthLabel.Text = "Cust. Code :"
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(139, 3)
        Me.TitleEdit.MenuManager = Me.MainBarManager
        Me.TitleEdit.Name = "TitleEdit"
        Me.TitleEdit.Properties.MaxLength = 50
        Me.TitleEdit.Size = New System.Drawing.Size(188, 20)
        Me.TitleEdit.TabIndex = 1
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(139, 29)
        Me.StartDateEdit.MenuManager = Me.MainBarManager
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "yyyy-MM-dd HH:mm"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "yyyy-MM-dd HH:mm"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.MaskSettings.Set("mask", "yyyy-MM-dd HH:mm")
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Size = New System.Drawing.Size(90, 20)
        Me.StartDateEdit.TabIndex = 3
        '
        'EighthLabel
        '
        Me.EighthLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EighthLabel.Appearance.Options.UseFont = True
        Me.EighthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.EighthLabel.Location = New System.Drawing.Point(11, 32)
        Me.EighthLabel.Name = "EighthLabel"
        Me.EighthLabel.Size = New System.Drawing.Size(101, 13)
        Me.EighthLabel.TabIndex = 331
        Me.EighthLabel.Text = "Order Date 3 :"
        '
        'SixthButton
        '
        Me.SixthButton.ImageOptions.Image = CType(resources.GetObject("SixthButton.ImageOptions.Image"), System.Drawing.Image)
        Me.SixthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SixthButton.Location = New System.Drawing.Point(802, 239)
        Me.SixthButton.Name = "SixthButton"
        Me.SixthButton.Size = New System.Drawing.Size(25, 20)
        Me.SixthButton.TabIndex = 330
        Me.SixthButton.TabStop = False
        Me.SixthButton.Text = "Add"
        '
        'SeventhButton
        '
        Me.SeventhButton.ImageOptions.Image = CType(resources.GetObject("SeventhButton.ImageOptions.Image"), System.Drawing.Image)
        Me.SeventhButton.Location = New System.Drawing.Point(774, 239)
        Me.SeventhButton.Name = "SeventhButton"
        Me.SeventhButton.Size = New System.Drawing.Size(26, 20)
        Me.SeventhButton.TabIndex = 329
        Me.SeventhButton.TabStop = False
        Me.SeventhButton.ToolTip = "Refresh list"
        '
        'ProductSearch
        '
        Me.ProductSearch.EditValue = ""
        Me.ProductSearch.Location = New System.Drawing.Point(511, 239)
        Me.ProductSearch.Name = "ProductSearch"
        Me.ProductSearch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductSearch.Properties.NullText = ""
        Me.ProductSearch.Properties.PopupView = Me.ProductGridView
        Me.ProductSearch.Size = New System.Drawing.Size(262, 20)
        Me.ProductSearch.TabIndex = 21
        '
        'ProductGridView
        '
        Me.ProductGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.ProductGridView.Name = "ProductGridView"
        Me.ProductGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ProductGridView.OptionsView.ShowGroupPanel = False
        '
        'SeventhLabel
        '
        Me.SeventhLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SeventhLabel.Location = New System.Drawing.Point(436, 239)
        Me.SeventhLabel.Name = "SeventhLabel"
        Me.SeventhLabel.Size = New System.Drawing.Size(49, 13)
        Me.SeventhLabel.TabIndex = 327
        Me.SeventhLabel.Text = "File Name"
        '
        'FourthButton
        '
        Me.FourthButton.ImageOptions.Image = CType(resources.GetObject("FourthButton.ImageOptions.Image"), System.Drawing.Image)
        Me.FourthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.FourthButton.Location = New System.Drawing.Point(802, 213)
        Me.FourthButton.Name = "FourthButton"
        Me.FourthButton.Size = New System.Drawing.Size(25, 20)
        Me.FourthButton.TabIndex = 326
        Me.FourthButton.TabStop = False
        Me.FourthButton.Text = "Add"
        Me.FourthButton.ToolTip = "Create new member"
        '
        'CustomerSearch
        '
        Me.CustomerSearch.EditValue = ""
        Me.CustomerSearch.Location = New System.Drawing.Point(511, 213)
        Me.CustomerSearch.Name = "CustomerSearch"
        Me.CustomerSearch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CustomerSearch.Properties.NullText = ""
        Me.CustomerSearch.Properties.PopupView = Me.MainGridView
        Me.CustomerSearch.Size = New System.Drawing.Size(262, 20)
        Me.CustomerSearch.TabIndex = 19
        '
        'MainGridView
        '
        Me.MainGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.MainGridView.Name = "MainGridView"
        Me.MainGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.MainGridView.OptionsView.ShowGroupPanel = False
        '
        'SixthLabel
        '
        Me.SixthLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SixthLabel.Appearance.Options.UseFont = True
        Me.SixthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SixthLabel.Location = New System.Drawing.Point(436, 213)
        Me.SixthLabel.Name = "SixthLabel"
        Me.SixthLabel.Size = New System.Drawing.Size(58, 13)
        Me.SixthLabel.TabIndex = 323
        Me.SixthLabel.Text = "Board Type"
        '
        'FifthButton
        '
        Me.FifthButton.ImageOptions.Image = CType(resources.GetObject("FifthButton.ImageOptions.Image"), System.Drawing.Image)
        Me.FifthButton.Location = New System.Drawing.Point(774, 213)
        Me.FifthButton.Name = "FifthButton"
        Me.FifthButton.Size = New System.Drawing.Size(26, 20)
        Me.FifthButton.TabIndex = 325
        Me.FifthButton.TabStop = False
        Me.FifthButton.ToolTip = "If there is file which you doesn't see in list, please select 'All' file status."
        '
        'FirstButton
        '
        Me.FirstButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.FirstButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.FirstButton.Location = New System.Drawing.Point(372, 185)
        Me.FirstButton.Name = "FirstButton"
        Me.FirstButton.Size = New System.Drawing.Size(25, 20)
        Me.FirstButton.TabIndex = 38
        Me.FirstButton.TabStop = False
        Me.FirstButton.Text = "Ply"
        '
        'SecondButton
        '
        Me.SecondButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SecondButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SecondButton.Location = New System.Drawing.Point(372, 159)
        Me.SecondButton.Name = "SecondButton"
        Me.SecondButton.Size = New System.Drawing.Size(25, 20)
        Me.SecondButton.TabIndex = 37
        Me.SecondButton.TabStop = False
        Me.SecondButton.Text = "Wire"
        '
        'ThirdButton
        '
        Me.ThirdButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ThirdButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ThirdButton.Location = New System.Drawing.Point(372, 81)
        Me.ThirdButton.Name = "ThirdButton"
        Me.ThirdButton.Size = New System.Drawing.Size(25, 20)
        Me.ThirdButton.TabIndex = 35
        Me.ThirdButton.TabStop = False
        Me.ThirdButton.Text = "EDN"
        '
        'FifthLabel
        '
        Me.FifthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FifthLabel.Location = New System.Drawing.Point(11, 110)
        Me.FifthLabel.Name = "FifthLabel"
        Me.FifthLabel.Size = New System.Drawing.Size(50, 13)
        Me.FifthLabel.TabIndex = 32
        Me.FifthLabel.Text = "SO Status"
        '
        'CodeTextEdit
        '
        Me.CodeTextEdit.Location = New System.Drawing.Point(139, 107)
        Me.CodeTextEdit.MenuManager = Me.MainBarManager
        Me.CodeTextEdit.Name = "CodeTextEdit"
        Me.CodeTextEdit.Properties.MaxLength = 50
        Me.CodeTextEdit.Size = New System.Drawing.Size(233, 20)
        Me.CodeTextEdit.TabIndex = 9
        '
        'StatusLookUp
        '
        Me.StatusLookUp.Location = New System.Drawing.Point(139, 185)
        Me.StatusLookUp.MenuManager = Me.MainBarManager
        Me.StatusLookUp.Name = "StatusLookUp"
        Me.StatusLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusLookUp.Properties.DropDownRows = 10
        Me.StatusLookUp.Properties.NullText = ""
        Me.StatusLookUp.Size = New System.Drawing.Size(233, 20)
        Me.StatusLookUp.TabIndex = 13
        '
        'TypeLookUp
        '
        Me.TypeLookUp.Location = New System.Drawing.Point(139, 159)
        Me.TypeLookUp.MenuManager = Me.MainBarManager
        Me.TypeLookUp.Name = "TypeLookUp"
        Me.TypeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeLookUp.Properties.DropDownRows = 10
        Me.TypeLookUp.Properties.NullText = ""
        Me.TypeLookUp.Size = New System.Drawing.Size(233, 20)
        Me.TypeLookUp.TabIndex = 11
        '
        'ThirdLabel
        '
        Me.ThirdLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ThirdLabel.Location = New System.Drawing.Point(11, 162)
        Me.ThirdLabel.Name = "ThirdLabel"
        Me.ThirdLabel.Size = New System.Drawing.Size(52, 13)
        Me.ThirdLabel.TabIndex = 26
        Me.ThirdLabel.Text = "Wire"
        '
        'FourthLabel
        '
        Me.FourthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FourthLabel.Location = New System.Drawing.Point(11, 188)
        Me.FourthLabel.Name = "FourthLabel"
        Me.FourthLabel.Size = New System.Drawing.Size(56, 13)
        Me.FourthLabel.TabIndex = 28
        Me.FourthLabel.Text = "Ply"
        '
        'CategoryLookUp
        '
        Me.CategoryLookUp.Location = New System.Drawing.Point(139, 81)
        Me.CategoryLookUp.MenuManager = Me.MainBarManager
        Me.CategoryLookUp.Name = "CategoryLookUp"
        Me.CategoryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookUp.Properties.DropDownRows = 10
        Me.CategoryLookUp.Properties.NullText = ""
        Me.CategoryLookUp.Size = New System.Drawing.Size(233, 20)
        Me.CategoryLookUp.TabIndex = 7
        '
        'SecondLabel
        '
        Me.SecondLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondLabel.Appearance.Options.UseFont = True
        Me.SecondLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondLabel.Location = New System.Drawing.Point(11, 214)
        Me.SecondLabel.Name = "SecondLabel"
        Me.SecondLabel.Size = New System.Drawing.Size(108, 13)
        Me.SecondLabel.TabIndex = 25
        Me.SecondLabel.Text = "Quantity"
        '
        'FirstLabel
        '
        Me.FirstLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FirstLabel.Appearance.Options.UseFont = True
        Me.FirstLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FirstLabel.Location = New System.Drawing.Point(11, 84)
        Me.FirstLabel.Name = "FirstLabel"
        Me.FirstLabel.Size = New System.Drawing.Size(25, 13)
        Me.FirstLabel.TabIndex = 2
        Me.FirstLabel.Text = "EDN"
        '
        'NumberEdit
        '
        Me.NumberEdit.Location = New System.Drawing.Point(139, 209)
        Me.NumberEdit.MenuManager = Me.MainBarManager
        Me.NumberEdit.Name = "NumberEdit"
        Me.NumberEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NumberEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.NumberEdit.Properties.Appearance.Options.UseFont = True
        Me.NumberEdit.Properties.Appearance.Options.UseForeColor = True
        Me.NumberEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.NumberEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NumberEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NumberEdit.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.NumberEdit.Properties.MaskSettings.Set("mask", "n2")
        Me.NumberEdit.Size = New System.Drawing.Size(90, 22)
        Me.NumberEdit.TabIndex = 15
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.NotesMemo)
        Me.FilterGroup.Location = New System.Drawing.Point(421, 6)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(405, 201)
        Me.FilterGroup.TabIndex = 17
        Me.FilterGroup.TabStop = True
        Me.FilterGroup.Text = "Remarks"
        '
        'NotesMemo
        '
        Me.NotesMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NotesMemo.Location = New System.Drawing.Point(2, 23)
        Me.NotesMemo.MenuManager = Me.MainBarManager
        Me.NotesMemo.Name = "NotesMemo"
        Me.NotesMemo.Size = New System.Drawing.Size(401, 176)
        Me.NotesMemo.TabIndex = 17
        '
        'RowContextMenu
        '
        Me.RowContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportMenuItem})
        Me.RowContextMenu.Name = "RowContextMenu"
        Me.RowContextMenu.Size = New System.Drawing.Size(197, 26)
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Image = ImageResources.GetBitmap410()
        Me.ExportMenuItem.Name = "ExportMenuItem"
        Me.ExportMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.ExportMenuItem.Text = "Export"
        '
        'FilterForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(831, 338)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.IconOptions.Icon = CType(resources.GetObject("FilterForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = ImageResources.LoadBitmap070()
        Me.KeyPreview = True
        Me.Name = "FilterForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sales Order"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.MainTabPage.ResumeLayout(False)
        Me.MainTabPage.PerformLayout()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookUp2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RowContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
