Partial Public NotInheritable Class BatchProcessForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatchProcessForm2))
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.TopBar = New DevExpress.XtraBars.Bar()
        Me.ToolbarButtonOne = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButtonTwo = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusLabelTwo = New DevExpress.XtraBars.BarStaticItem()
        Me.ToolbarButtonThree = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButtonFour = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusLabelThree = New DevExpress.XtraBars.BarStaticItem()
        Me.ToolbarButtonSeven = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButtonFive = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButtonEight = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButtonNine = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButtonSix = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.GetRefreshBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PdfBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetAddBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.EditBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetExcelBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.StatusLabelOne = New DevExpress.XtraBars.BarStaticItem()
        Me.RepositoryCheckEditTwo = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.StatusLabelFour = New DevExpress.XtraBars.BarStaticItem()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ValueTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.StatusCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FilterTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.HeaderGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetCancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetSearchEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DateSelector = New DevExpress.XtraEditors.DateEdit()
        Me.ResultsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ItemSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NotesTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.InfoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FooterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TotalTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.PriceTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.PriceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DiscountTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.DiscountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.QuantityTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSecondMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetExportSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetPrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetPrintSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GetDeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetHelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetColumnMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetFilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSortMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetGroupMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSummaryMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GetNotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.GetNotesLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetFilterEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetDetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetSaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetCategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetTotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetCloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetGridSplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryCheckEditTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderGroup.SuspendLayout()
        CType(Me.GetSearchEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateSelector.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ResultsGroup.SuspendLayout()
        CType(Me.GetCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscountTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetNotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetFilterEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetDetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetDetailsGroup.SuspendLayout()
        CType(Me.GetCategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetGridSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetGridSplitContainer.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetGridSplitContainer.Panel1.SuspendLayout()
        CType(Me.GetGridSplitContainer.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetGridSplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.AllowCustomization = False
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.TopBar, Me.SecondaryBar})
        Me.MainBarManager.DockControls.Add(Me.TopDockControl)
        Me.MainBarManager.DockControls.Add(Me.LeftDockControl)
        Me.MainBarManager.DockControls.Add(Me.RightDockControl)
        Me.MainBarManager.DockControls.Add(Me.BottomDockControl)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToolbarButtonFive, Me.ToolbarButtonOne, Me.ToolbarButtonTwo, Me.ToolbarButtonThree, Me.ToolbarButtonFour, Me.ToolbarButtonSix, Me.StatusLabelOne, Me.StatusLabelTwo, Me.StatusLabelThree, Me.ToolbarButtonSeven, Me.ToolbarButtonEight, Me.ToolbarButtonNine, Me.GetAddBarItem, Me.PdfBarItem, Me.GetRefreshBarItem, Me.GetExcelBarItem, Me.EditBarItem})
        Me.MainBarManager.MainMenu = Me.TopBar
        Me.MainBarManager.MaxItemId = 29
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryCheckEditTwo, Me.RepositoryCheckEdit})
        Me.MainBarManager.StatusBar = Me.SecondaryBar
        '
        'TopBar
        '
        Me.TopBar.BarName = "Main menu"
        Me.TopBar.DockCol = 0
        Me.TopBar.DockRow = 0
        Me.TopBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.TopBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButtonOne), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButtonTwo), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusLabelTwo), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButtonThree), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButtonFour), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusLabelThree), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButtonSeven, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButtonFive), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButtonEight), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButtonNine), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButtonSix)})
        Me.TopBar.OptionsBar.AllowQuickCustomization = False
        Me.TopBar.OptionsBar.DrawDragBorder = False
        Me.TopBar.OptionsBar.MultiLine = True
        Me.TopBar.OptionsBar.UseWholeRow = True
        Me.TopBar.Text = "Main menu"
        '
        'ToolbarButtonOne
        '
        Me.ToolbarButtonOne.Caption = " Vista Previa de Impresión"
        Me.ToolbarButtonOne.Id = 1
        Me.ToolbarButtonOne.ImageOptions.Image = ImageResources.LoadBitmap089()
        Me.ToolbarButtonOne.Name = "BarButtonNuevo"
        '
        'ToolbarButtonTwo
        '
        Me.ToolbarButtonTwo.Caption = "Grabar"
        Me.ToolbarButtonTwo.Id = 2
        Me.ToolbarButtonTwo.ImageOptions.Image = ImageResources.LoadBitmap092()
        Me.ToolbarButtonTwo.Name = "BarButtonsincronizar"
        '
        'StatusLabelTwo
        '
        Me.StatusLabelTwo.Caption = "0"
        Me.StatusLabelTwo.Id = 10
        Me.StatusLabelTwo.Name = "BarStaticItemTextoRenglones"
        Me.StatusLabelTwo.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ToolbarButtonThree
        '
        Me.ToolbarButtonThree.Caption = "Grabar cambios"
        Me.ToolbarButtonThree.Id = 3
        Me.ToolbarButtonThree.ImageOptions.Image = ImageResources.LoadBitmap091()
        Me.ToolbarButtonThree.Name = "BarButtonGrabarCambios"
        '
        'ToolbarButtonFour
        '
        Me.ToolbarButtonFour.Caption = "Editar"
        Me.ToolbarButtonFour.Id = 4
        Me.ToolbarButtonFour.ImageOptions.Image = ImageResources.LoadBitmap090()
        Me.ToolbarButtonFour.Name = "BarButtonEditar"
        '
        'StatusLabelThree
        '
        Me.StatusLabelThree.Caption = "Presupuesto automático en Moneda Original"
        Me.StatusLabelThree.Id = 11
        Me.StatusLabelThree.Name = "BarStaticItemMoneda"
        Me.StatusLabelThree.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'ToolbarButtonSeven
        '
        Me.ToolbarButtonSeven.Caption = CallerVerifier.GetString2(-1144025053)
        Me.ToolbarButtonSeven.Id = 12
        Me.ToolbarButtonSeven.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.ToolbarButtonSeven.Name = CallerVerifier.GetString2(-1144025074)
        Me.ToolbarButtonSeven.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem2.Text = "Presupuesto (F2)"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1144025058)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ToolbarButtonSeven.SuperTip = SuperToolTip2
        '
        'ToolbarButtonFive
        '
        Me.ToolbarButtonFive.Caption = "Examinar Vista Preliminar"
        Me.ToolbarButtonFive.Id = 0
        Me.ToolbarButtonFive.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.ToolbarButtonFive.Name = CallerVerifier.GetString2(-1144024590)
        Me.ToolbarButtonFive.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Examinar Vista Preliminar"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1144024627)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.ToolbarButtonFive.SuperTip = SuperToolTip3
        '
        'ToolbarButtonEight
        '
        Me.ToolbarButtonEight.Caption = CallerVerifier.GetString2(-1144024499)
        Me.ToolbarButtonEight.Id = 13
        Me.ToolbarButtonEight.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.ToolbarButtonEight.Name = CallerVerifier.GetString2(-1144024490)
        Me.ToolbarButtonEight.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144024499)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1144024539)
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.ToolbarButtonEight.SuperTip = SuperToolTip4
        '
        'ToolbarButtonNine
        '
        Me.ToolbarButtonNine.Caption = "Agregar Productos a Cotizar"
        Me.ToolbarButtonNine.Id = 19
        Me.ToolbarButtonNine.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.ToolbarButtonNine.Name = "BarButtonGuardarCambiosDetalle"
        Me.ToolbarButtonNine.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ToolbarButtonSix
        '
        Me.ToolbarButtonSix.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ToolbarButtonSix.Caption = "Ayuda"
        Me.ToolbarButtonSix.Id = 5
        Me.ToolbarButtonSix.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.ToolbarButtonSix.Name = "BarButtonAyuda"
        Me.ToolbarButtonSix.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SecondaryBar
        '
        Me.SecondaryBar.BarName = "Custom 3"
        Me.SecondaryBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.SecondaryBar.DockCol = 0
        Me.SecondaryBar.DockRow = 0
        Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.SecondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GetRefreshBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.EditBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetAddBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PdfBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetExcelBarItem)})
        Me.SecondaryBar.OptionsBar.AllowQuickCustomization = False
        Me.SecondaryBar.OptionsBar.DrawDragBorder = False
        Me.SecondaryBar.OptionsBar.UseWholeRow = True
        Me.SecondaryBar.Text = "Custom 3"
        '
        'GetRefreshBarItem
        '
        Me.GetRefreshBarItem.Caption = CallerVerifier.GetString2(-1144839659)
        Me.GetRefreshBarItem.Id = 26
        Me.GetRefreshBarItem.ImageOptions.Image = ImageResources.LoadRefreshBitmap()
        Me.GetRefreshBarItem.Name = CallerVerifier.GetString2(-1144839172)
        Me.GetRefreshBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.GetRefreshBarItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'EditBarItem
        '
        Me.EditBarItem.Caption = CallerVerifier.GetString2(-1144839201)
        Me.EditBarItem.Id = 28
        Me.EditBarItem.ImageOptions.Image = ImageResources.BitmapResource087()
        Me.EditBarItem.Name = CallerVerifier.GetString2(-1144839242)
        Me.EditBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetAddBarItem
        '
        Me.GetAddBarItem.Caption = CallerVerifier.GetString2(-1144023181)
        Me.GetAddBarItem.Id = 24
        Me.GetAddBarItem.ImageOptions.Image = ImageResources.LoadBitmap102()
        Me.GetAddBarItem.Name = CallerVerifier.GetString2(-1144839318)
        Me.GetAddBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PdfBarItem
        '
        Me.PdfBarItem.Caption = CallerVerifier.GetString2(-1144839300)
        Me.PdfBarItem.Id = 25
        Me.PdfBarItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.PdfBarItem.Name = CallerVerifier.GetString2(-1144839341)
        Me.PdfBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetExcelBarItem
        '
        Me.GetExcelBarItem.Caption = CallerVerifier.GetString2(-1144230783)
        Me.GetExcelBarItem.Id = 27
        Me.GetExcelBarItem.ImageOptions.Image = ImageResources.GetBitmap76()
        Me.GetExcelBarItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.GetExcelBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDockControl
        '
        Me.TopDockControl.CausesValidation = False
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
        Me.TopDockControl.Manager = Me.MainBarManager
        Me.TopDockControl.Size = New System.Drawing.Size(838, 24)
        '
        'LeftDockControl
        '
        Me.LeftDockControl.CausesValidation = False
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LeftDockControl.Location = New System.Drawing.Point(0, 473)
        Me.LeftDockControl.Manager = Me.MainBarManager
        Me.LeftDockControl.Size = New System.Drawing.Size(838, 26)
        '
        'RightDockControl
        '
        Me.RightDockControl.CausesValidation = False
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.RightDockControl.Location = New System.Drawing.Point(0, 24)
        Me.RightDockControl.Manager = Me.MainBarManager
        Me.RightDockControl.Size = New System.Drawing.Size(0, 449)
        '
        'BottomDockControl
        '
        Me.BottomDockControl.CausesValidation = False
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.BottomDockControl.Location = New System.Drawing.Point(838, 24)
        Me.BottomDockControl.Manager = Me.MainBarManager
        Me.BottomDockControl.Size = New System.Drawing.Size(0, 449)
        '
        'StatusLabelOne
        '
        Me.StatusLabelOne.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusLabelOne.Id = 9
        Me.StatusLabelOne.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusLabelOne.Name = "BarButtonsinc"
        Me.StatusLabelOne.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144004515))
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.StatusLabelOne.SuperTip = SuperToolTip5
        '
        'RepositoryCheckEditTwo
        '
        Me.RepositoryCheckEditTwo.AutoHeight = False
        Me.RepositoryCheckEditTwo.Name = CallerVerifier.GetString2(-1144021229)
        '
        'RepositoryCheckEdit
        '
        Me.RepositoryCheckEdit.AutoHeight = False
        Me.RepositoryCheckEdit.Name = CallerVerifier.GetString2(-1144233732)
        '
        'StatusLabelFour
        '
        Me.StatusLabelFour.AutoSize = DevExpress.XtraBars.BarStaticItemSize.None
        Me.StatusLabelFour.Caption = "0"
        Me.StatusLabelFour.Id = 10
        Me.StatusLabelFour.Name = "BarStaticItem1"
        Me.StatusLabelFour.Size = New System.Drawing.Size(50, 0)
        Me.StatusLabelFour.TextAlignment = System.Drawing.StringAlignment.Center
        Me.StatusLabelFour.Width = 50
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.Appearance.Options.UseFont = True
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(10, 53)
        Me.TitleLabel.Name = "LabelControl19"
        Me.TitleLabel.Size = New System.Drawing.Size(53, 13)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "&Tipo doc:"
        '
        'LookupButton
        '
        Me.LookupButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.LookupButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.LookupButton.Location = New System.Drawing.Point(315, 50)
        Me.LookupButton.Name = "PopCheckEdit"
        Me.LookupButton.Size = New System.Drawing.Size(25, 20)
        Me.LookupButton.TabIndex = 16
        Me.LookupButton.TabStop = False
        Me.LookupButton.Text = "&Buscar"
        '
        'SearchTextBox
        '
        Me.SearchTextBox.Location = New System.Drawing.Point(398, 399)
        Me.SearchTextBox.MenuManager = Me.MainBarManager
        Me.SearchTextBox.Name = "RepositoryItemCheckEdit1"
        Me.SearchTextBox.Properties.ReadOnly = True
        Me.SearchTextBox.Size = New System.Drawing.Size(22, 20)
        Me.SearchTextBox.TabIndex = 22
        Me.SearchTextBox.TabStop = False
        Me.SearchTextBox.Visible = False
        '
        'ValueTextBox
        '
        Me.ValueTextBox.Location = New System.Drawing.Point(751, 24)
        Me.ValueTextBox.MenuManager = Me.MainBarManager
        Me.ValueTextBox.Name = "Vendedor"
        Me.ValueTextBox.Properties.Mask.BeepOnError = True
        Me.ValueTextBox.Properties.Mask.EditMask = "(0-99)"
        Me.ValueTextBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ValueTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ValueTextBox.Properties.MaxLength = 10
        Me.ValueTextBox.Size = New System.Drawing.Size(46, 20)
        Me.ValueTextBox.TabIndex = 8
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DescriptionLabel.Appearance.Options.UseFont = True
        Me.DescriptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DescriptionLabel.Location = New System.Drawing.Point(680, 26)
        Me.DescriptionLabel.Name = "LabelControl14"
        Me.DescriptionLabel.Size = New System.Drawing.Size(46, 13)
        Me.DescriptionLabel.TabIndex = 7
        Me.DescriptionLabel.Text = "Vende&dor:"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CaptionLabel.Appearance.Options.UseFont = True
        Me.CaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel.Location = New System.Drawing.Point(10, 27)
        Me.CaptionLabel.Name = "LabelControl1"
        Me.CaptionLabel.Size = New System.Drawing.Size(42, 13)
        Me.CaptionLabel.TabIndex = 0
        Me.CaptionLabel.Text = "&Sucursal:"
        '
        'NoteLabel
        '
        Me.NoteLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NoteLabel.Appearance.Options.UseFont = True
        Me.NoteLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NoteLabel.Location = New System.Drawing.Point(335, 27)
        Me.NoteLabel.Name = "LabelControl2"
        Me.NoteLabel.Size = New System.Drawing.Size(66, 13)
        Me.NoteLabel.TabIndex = 2
        Me.NoteLabel.Text = "Tip&o Negocio:"
        '
        'CategoryLookUp
        '
        Me.CategoryLookUp.Location = New System.Drawing.Point(69, 24)
        Me.CategoryLookUp.MenuManager = Me.MainBarManager
        Me.CategoryLookUp.Name = CallerVerifier.GetString2(-1144118778)
        Me.CategoryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookUp.Properties.DropDownRows = 10
        Me.CategoryLookUp.Properties.NullText = ""
        Me.CategoryLookUp.Size = New System.Drawing.Size(233, 20)
        Me.CategoryLookUp.TabIndex = 1
        '
        'StatusCaptionLabel
        '
        Me.StatusCaptionLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StatusCaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StatusCaptionLabel.Appearance.Options.UseFont = True
        Me.StatusCaptionLabel.Appearance.Options.UseTextOptions = True
        Me.StatusCaptionLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.StatusCaptionLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.StatusCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.StatusCaptionLabel.Location = New System.Drawing.Point(272, 31)
        Me.StatusCaptionLabel.Name = CallerVerifier.GetString2(-1144226547)
        Me.StatusCaptionLabel.Size = New System.Drawing.Size(65, 17)
        Me.StatusCaptionLabel.TabIndex = 95
        Me.StatusCaptionLabel.Text = CallerVerifier.GetString2(-1144099987)
        '
        'CodeTextBox
        '
        Me.CodeTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CodeTextBox.EditValue = "0,00"
        Me.CodeTextBox.Location = New System.Drawing.Point(251, 53)
        Me.CodeTextBox.MenuManager = Me.MainBarManager
        Me.CodeTextBox.Name = CallerVerifier.GetString2(-1144838915)
        Me.CodeTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CodeTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CodeTextBox.Properties.Appearance.Options.UseFont = True
        Me.CodeTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.CodeTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CodeTextBox.Properties.Mask.BeepOnError = True
        Me.CodeTextBox.Properties.Mask.EditMask = "n2"
        Me.CodeTextBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CodeTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CodeTextBox.Properties.NullText = "0"
        Me.CodeTextBox.Properties.ReadOnly = True
        Me.CodeTextBox.Properties.ValidateOnEnterKey = True
        Me.CodeTextBox.Size = New System.Drawing.Size(91, 20)
        Me.CodeTextBox.TabIndex = 94
        Me.CodeTextBox.TabStop = False
        '
        'FilterTextBox
        '
        Me.FilterTextBox.Location = New System.Drawing.Point(603, 24)
        Me.FilterTextBox.MenuManager = Me.MainBarManager
        Me.FilterTextBox.Name = CallerVerifier.GetString2(-1144104207)
        Me.FilterTextBox.Properties.Mask.BeepOnError = True
        Me.FilterTextBox.Properties.MaxLength = 12
        Me.FilterTextBox.Size = New System.Drawing.Size(71, 20)
        Me.FilterTextBox.TabIndex = 6
        '
        'FilterLabel
        '
        Me.FilterLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FilterLabel.Appearance.Options.UseFont = True
        Me.FilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FilterLabel.Location = New System.Drawing.Point(552, 26)
        Me.FilterLabel.Name = CallerVerifier.GetString2(-1144233310)
        Me.FilterLabel.Size = New System.Drawing.Size(30, 13)
        Me.FilterLabel.TabIndex = 5
        Me.FilterLabel.Text = CallerVerifier.GetString2(-1144838964)
        '
        'HeaderGroup
        '
        Me.HeaderGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeaderGroup.Controls.Add(Me.GetCancelButton)
        Me.HeaderGroup.Controls.Add(Me.GetSearchEdit)
        Me.HeaderGroup.Controls.Add(Me.DateSelector)
        Me.HeaderGroup.Controls.Add(Me.CategoryLookUp)
        Me.HeaderGroup.Controls.Add(Me.FilterTextBox)
        Me.HeaderGroup.Controls.Add(Me.DescriptionLabel)
        Me.HeaderGroup.Controls.Add(Me.FilterLabel)
        Me.HeaderGroup.Controls.Add(Me.CaptionLabel)
        Me.HeaderGroup.Controls.Add(Me.NoteLabel)
        Me.HeaderGroup.Controls.Add(Me.ValueTextBox)
        Me.HeaderGroup.Location = New System.Drawing.Point(4, 30)
        Me.HeaderGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.HeaderGroup.Size = New System.Drawing.Size(830, 50)
        Me.HeaderGroup.TabIndex = 0
        Me.HeaderGroup.TabStop = True
        Me.HeaderGroup.Text = CallerVerifier.GetString2(-1144492388)
        '
        'GetCancelButton
        '
        Me.GetCancelButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.GetCancelButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.GetCancelButton.Location = New System.Drawing.Point(302, 24)
        Me.GetCancelButton.Name = "&Buscar"
        Me.GetCancelButton.Size = New System.Drawing.Size(25, 20)
        Me.GetCancelButton.TabIndex = 17
        Me.GetCancelButton.TabStop = False
        Me.GetCancelButton.Text = "&Buscar"
        '
        'GetSearchEdit
        '
        Me.GetSearchEdit.Location = New System.Drawing.Point(498, 24)
        Me.GetSearchEdit.MenuManager = Me.MainBarManager
        Me.GetSearchEdit.Name = CallerVerifier.GetString2(-1144118301)
        Me.GetSearchEdit.Properties.Mask.BeepOnError = True
        Me.GetSearchEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144287947)
        Me.GetSearchEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.GetSearchEdit.Properties.MaxLength = 10
        Me.GetSearchEdit.Size = New System.Drawing.Size(41, 20)
        Me.GetSearchEdit.TabIndex = 4
        '
        'DateSelector
        '
        Me.DateSelector.EditValue = Nothing
        Me.DateSelector.Location = New System.Drawing.Point(407, 24)
        Me.DateSelector.MenuManager = Me.MainBarManager
        Me.DateSelector.Name = CallerVerifier.GetString2(-1144104745)
        Me.DateSelector.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateSelector.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateSelector.Properties.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.DateSelector.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateSelector.Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.DateSelector.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateSelector.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144116678)
        Me.DateSelector.Properties.ShowWeekNumbers = True
        Me.DateSelector.Size = New System.Drawing.Size(85, 20)
        Me.DateSelector.TabIndex = 3
        '
        'ResultsGroup
        '
        Me.ResultsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResultsGroup.Controls.Add(Me.GetCaptionLabel)
        Me.ResultsGroup.Controls.Add(Me.GetCodeEdit)
        Me.ResultsGroup.Controls.Add(Me.ItemSearchLookUp)
        Me.ResultsGroup.Controls.Add(Me.NotesTextBox)
        Me.ResultsGroup.Controls.Add(Me.InfoLabel)
        Me.ResultsGroup.Controls.Add(Me.FooterLabel)
        Me.ResultsGroup.Controls.Add(Me.TotalTextBox)
        Me.ResultsGroup.Controls.Add(Me.PriceTextBox)
        Me.ResultsGroup.Controls.Add(Me.PriceLabel)
        Me.ResultsGroup.Controls.Add(Me.DiscountTextBox)
        Me.ResultsGroup.Controls.Add(Me.DiscountLabel)
        Me.ResultsGroup.Controls.Add(Me.QuantityTextBox)
        Me.ResultsGroup.Controls.Add(Me.QuantityLabel)
        Me.ResultsGroup.Controls.Add(Me.LookupButton)
        Me.ResultsGroup.Controls.Add(Me.TitleLabel)
        Me.ResultsGroup.Location = New System.Drawing.Point(4, 86)
        Me.ResultsGroup.Name = CallerVerifier.GetString2(-1144059326)
        Me.ResultsGroup.Size = New System.Drawing.Size(829, 81)
        Me.ResultsGroup.TabIndex = 1
        Me.ResultsGroup.TabStop = True
        Me.ResultsGroup.Text = CallerVerifier.GetString2(-1144838959)
        '
        'GetCaptionLabel
        '
        Me.GetCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetCaptionLabel.Location = New System.Drawing.Point(552, 53)
        Me.GetCaptionLabel.Name = CallerVerifier.GetString2(-1144250186)
        Me.GetCaptionLabel.Size = New System.Drawing.Size(52, 13)
        Me.GetCaptionLabel.TabIndex = 103
        Me.GetCaptionLabel.Text = CallerVerifier.GetString2(-1144672855)
        '
        'GetCodeEdit
        '
        Me.GetCodeEdit.Location = New System.Drawing.Point(627, 50)
        Me.GetCodeEdit.MenuManager = Me.MainBarManager
        Me.GetCodeEdit.Name = CallerVerifier.GetString2(-1144117386)
        Me.GetCodeEdit.Properties.ReadOnly = True
        Me.GetCodeEdit.Properties.ValidateOnEnterKey = True
        Me.GetCodeEdit.Size = New System.Drawing.Size(170, 20)
        Me.GetCodeEdit.TabIndex = 102
        Me.GetCodeEdit.TabStop = False
        '
        'ItemSearchLookUp
        '
        Me.ItemSearchLookUp.EditValue = ""
        Me.ItemSearchLookUp.Location = New System.Drawing.Point(69, 50)
        Me.ItemSearchLookUp.MenuManager = Me.MainBarManager
        Me.ItemSearchLookUp.Name = CallerVerifier.GetString2(-1144216835)
        Me.ItemSearchLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemSearchLookUp.Properties.NullText = ""
        Me.ItemSearchLookUp.Properties.PopupView = Me.MainGridView
        Me.ItemSearchLookUp.Size = New System.Drawing.Size(246, 20)
        Me.ItemSearchLookUp.TabIndex = 1
        '
        'MainGridView
        '
        Me.MainGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.MainGridView.Name = CallerVerifier.GetString2(-1144227753)
        Me.MainGridView.OptionsFind.AlwaysVisible = True
        Me.MainGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.MainGridView.OptionsView.ShowGroupPanel = False
        '
        'NotesTextBox
        '
        Me.NotesTextBox.Location = New System.Drawing.Point(627, 24)
        Me.NotesTextBox.MenuManager = Me.MainBarManager
        Me.NotesTextBox.Name = CallerVerifier.GetString2(-1144838988)
        Me.NotesTextBox.Properties.Mask.BeepOnError = True
        Me.NotesTextBox.Properties.ReadOnly = True
        Me.NotesTextBox.Size = New System.Drawing.Size(170, 20)
        Me.NotesTextBox.TabIndex = 90
        Me.NotesTextBox.TabStop = False
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.InfoLabel.Location = New System.Drawing.Point(551, 27)
        Me.InfoLabel.Name = CallerVerifier.GetString2(-1144226502)
        Me.InfoLabel.Size = New System.Drawing.Size(53, 13)
        Me.InfoLabel.TabIndex = 91
        Me.InfoLabel.Text = CallerVerifier.GetString2(-1144118279)
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FooterLabel.Location = New System.Drawing.Point(348, 53)
        Me.FooterLabel.Name = CallerVerifier.GetString2(-1144232486)
        Me.FooterLabel.Size = New System.Drawing.Size(50, 13)
        Me.FooterLabel.TabIndex = 89
        Me.FooterLabel.Text = CallerVerifier.GetString2(-1144118336)
        '
        'TotalTextBox
        '
        Me.TotalTextBox.Location = New System.Drawing.Point(413, 50)
        Me.TotalTextBox.MenuManager = Me.MainBarManager
        Me.TotalTextBox.Name = CallerVerifier.GetString2(-1144117404)
        Me.TotalTextBox.Properties.ReadOnly = True
        Me.TotalTextBox.Size = New System.Drawing.Size(132, 20)
        Me.TotalTextBox.TabIndex = 71
        Me.TotalTextBox.TabStop = False
        '
        'PriceTextBox
        '
        Me.PriceTextBox.Location = New System.Drawing.Point(413, 24)
        Me.PriceTextBox.MenuManager = Me.MainBarManager
        Me.PriceTextBox.Name = CallerVerifier.GetString2(-1144328328)
        Me.PriceTextBox.Properties.Mask.BeepOnError = True
        Me.PriceTextBox.Properties.ReadOnly = True
        Me.PriceTextBox.Size = New System.Drawing.Size(132, 20)
        Me.PriceTextBox.TabIndex = 69
        Me.PriceTextBox.TabStop = False
        '
        'PriceLabel
        '
        Me.PriceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PriceLabel.Location = New System.Drawing.Point(348, 27)
        Me.PriceLabel.Name = CallerVerifier.GetString2(-1144232473)
        Me.PriceLabel.Size = New System.Drawing.Size(29, 13)
        Me.PriceLabel.TabIndex = 70
        Me.PriceLabel.Text = CallerVerifier.GetString2(-1144328330)
        '
        'DiscountTextBox
        '
        Me.DiscountTextBox.Location = New System.Drawing.Point(244, 24)
        Me.DiscountTextBox.MenuManager = Me.MainBarManager
        Me.DiscountTextBox.Name = CallerVerifier.GetString2(-1144105847)
        Me.DiscountTextBox.Properties.Mask.BeepOnError = True
        Me.DiscountTextBox.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144235411)
        Me.DiscountTextBox.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.DiscountTextBox.Properties.MaxLength = 10
        Me.DiscountTextBox.Properties.ReadOnly = True
        Me.DiscountTextBox.Size = New System.Drawing.Size(96, 20)
        Me.DiscountTextBox.TabIndex = 67
        Me.DiscountTextBox.TabStop = False
        '
        'DiscountLabel
        '
        Me.DiscountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DiscountLabel.Location = New System.Drawing.Point(178, 27)
        Me.DiscountLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.DiscountLabel.Size = New System.Drawing.Size(35, 13)
        Me.DiscountLabel.TabIndex = 68
        Me.DiscountLabel.Text = CallerVerifier.GetString2(-1144839036)
        '
        'QuantityTextBox
        '
        Me.QuantityTextBox.Location = New System.Drawing.Point(69, 24)
        Me.QuantityTextBox.MenuManager = Me.MainBarManager
        Me.QuantityTextBox.Name = CallerVerifier.GetString2(-1144124964)
        Me.QuantityTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.QuantityTextBox.Properties.MaxLength = 12
        Me.QuantityTextBox.Properties.ReadOnly = True
        Me.QuantityTextBox.Size = New System.Drawing.Size(103, 20)
        Me.QuantityTextBox.TabIndex = 65
        Me.QuantityTextBox.TabStop = False
        '
        'QuantityLabel
        '
        Me.QuantityLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.QuantityLabel.Appearance.Options.UseFont = True
        Me.QuantityLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.QuantityLabel.Location = New System.Drawing.Point(10, 27)
        Me.QuantityLabel.Name = "LabelControl3"
        Me.QuantityLabel.Size = New System.Drawing.Size(47, 13)
        Me.QuantityLabel.TabIndex = 66
        Me.QuantityLabel.Text = "Emp&resa:"
        '
        'MainGrid
        '
        Me.MainGrid.ContextMenuStrip = Me.GridContextMenu
        Me.MainGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.MainGrid.Location = New System.Drawing.Point(0, 0)
        Me.MainGrid.MainView = Me.DetailGridView
        Me.MainGrid.Name = "TextoBusContactoGestion"
        Me.MainGrid.Size = New System.Drawing.Size(829, 189)
        Me.MainGrid.TabIndex = 2
        Me.MainGrid.UseEmbeddedNavigator = True
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DetailGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyMenuItem, Me.PasteMenuItem, Me.DeleteMenuItem, Me.MenuSeparator, Me.ExportMenuItem, Me.GetSecondMenuItem, Me.GetExportSeparator, Me.ViewMenuItem, Me.GetExportMenuItem, Me.GetPrintMenuItem, Me.GetPrintSeparator, Me.GetDeleteMenuItem, Me.GetHelpMenuItem, Me.GetRowMenuItem})
        Me.GridContextMenu.Name = "cmGrilla"
        Me.GridContextMenu.Size = New System.Drawing.Size(232, 264)
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Image = ImageResources.GetBitmap303()
        Me.CopyMenuItem.Name = "PresupuestoToolStripMenuItem"
        Me.CopyMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.CopyMenuItem.Text = "Presupuesto (F2)"
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.Image = ImageResources.BitmapResource008()
        Me.PasteMenuItem.Name = "ToolStripMenuItem1"
        Me.PasteMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.PasteMenuItem.Text = "Remito sin Valor"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.LoadBitmap094()
        Me.DeleteMenuItem.Name = "ToolStripMenuItem2"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.DeleteMenuItem.Text = "Examinar Vista Preliminar"
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = "ToolStripMenuItem4"
        Me.MenuSeparator.Size = New System.Drawing.Size(228, 6)
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Image = ImageResources.GetBitmap085()
        Me.ExportMenuItem.Name = "NotaPedidoToolStripMenuItem"
        Me.ExportMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ExportMenuItem.Text = "Nota Pedido"
        '
        'GetSecondMenuItem
        '
        Me.GetSecondMenuItem.Image = ImageResources.GetBitmap091()
        Me.GetSecondMenuItem.Name = "NotaEntregaToolStripMenuItem"
        Me.GetSecondMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.GetSecondMenuItem.Text = "Nota de Entrega (F7)"
        '
        'GetExportSeparator
        '
        Me.GetExportSeparator.Name = "ToolStripMenuItem10"
        Me.GetExportSeparator.Size = New System.Drawing.Size(228, 6)
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.Image = ImageResources.GetBitmap1045()
        Me.ViewMenuItem.Name = CallerVerifier.GetString2(-1144839104)
        Me.ViewMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ViewMenuItem.Text = CallerVerifier.GetString2(-1144839163)
        '
        'GetExportMenuItem
        '
        Me.GetExportMenuItem.Image = ImageResources.GetBitmap303()
        Me.GetExportMenuItem.Name = CallerVerifier.GetString2(-1144838664)
        Me.GetExportMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.GetExportMenuItem.Text = CallerVerifier.GetString2(-1144839300)
        '
        'GetPrintMenuItem
        '
        Me.GetPrintMenuItem.Image = ImageResources.GetBitmap410()
        Me.GetPrintMenuItem.Name = CallerVerifier.GetString2(-1144838721)
        Me.GetPrintMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.GetPrintMenuItem.Text = CallerVerifier.GetString2(-1144838796)
        '
        'GetPrintSeparator
        '
        Me.GetPrintSeparator.Name = "ToolStripMenuItem9"
        Me.GetPrintSeparator.Size = New System.Drawing.Size(228, 6)
        '
        'GetDeleteMenuItem
        '
        Me.GetDeleteMenuItem.Image = ImageResources.GetBitmap410()
        Me.GetDeleteMenuItem.Name = CallerVerifier.GetString2(-1144838879)
        Me.GetDeleteMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.GetDeleteMenuItem.Text = CallerVerifier.GetString2(-1144838406)
        '
        'GetHelpMenuItem
        '
        Me.GetHelpMenuItem.Image = ImageResources.BitmapResource024()
        Me.GetHelpMenuItem.Name = CallerVerifier.GetString2(-1144838445)
        Me.GetHelpMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.GetHelpMenuItem.Text = CallerVerifier.GetString2(-1144838536)
        '
        'GetRowMenuItem
        '
        Me.GetRowMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetColumnMenuItem, Me.GetFilterMenuItem, Me.GetSortMenuItem, Me.GetGroupMenuItem, Me.GetSummaryMenuItem})
        Me.GetRowMenuItem.Image = ImageResources.GetBitmap050()
        Me.GetRowMenuItem.Name = "PresupuestoEntrenimientoToolStripMenuItem"
        Me.GetRowMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.GetRowMenuItem.Text = "Presupuesto Entrenimiento"
        '
        'GetColumnMenuItem
        '
        Me.GetColumnMenuItem.Image = ImageResources.GetBitmap050()
        Me.GetColumnMenuItem.Name = "ModificarPrecioEIToolStripMenuItem"
        Me.GetColumnMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.GetColumnMenuItem.Text = "Modificar Precio EI "
        '
        'GetFilterMenuItem
        '
        Me.GetFilterMenuItem.Name = "ModificarPrecioCostoPersonalizadoToolStripMenuItem"
        Me.GetFilterMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.GetFilterMenuItem.Text = "Modificar Precio/Costo Personalizado"
        '
        'GetSortMenuItem
        '
        Me.GetSortMenuItem.Name = "AgregarServicioToolStripMenuItem"
        Me.GetSortMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.GetSortMenuItem.Text = "Agregar Servicio"
        '
        'GetGroupMenuItem
        '
        Me.GetGroupMenuItem.Image = ImageResources.GetBitmap623()
        Me.GetGroupMenuItem.Name = "EliminarRenglonPresupuestoToolStripMenuItem"
        Me.GetGroupMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Up), System.Windows.Forms.Keys)
        Me.GetGroupMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.GetGroupMenuItem.Text = "Eliminar renglon "
        '
        'GetSummaryMenuItem
        '
        Me.GetSummaryMenuItem.Image = ImageResources.GetBitmap573()
        Me.GetSummaryMenuItem.Name = "DeshacerCambiosToolStripMenuItem"
        Me.GetSummaryMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Down), System.Windows.Forms.Keys)
        Me.GetSummaryMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.GetSummaryMenuItem.Text = "Deshacer Cambios"
        '
        'DetailGridView
        '
        Me.DetailGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DetailGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DetailGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DetailGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DetailGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailGridView.Appearance.Row.Options.UseFont = True
        Me.DetailGridView.ColumnPanelRowHeight = 50
        Me.DetailGridView.GridControl = Me.MainGrid
        Me.DetailGridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.DetailGridView.Name = "GridView5"
        Me.DetailGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DetailGridView.OptionsMenu.EnableGroupRowMenu = True
        Me.DetailGridView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.DetailGridView.OptionsMenu.ShowFooterItem = True
        Me.DetailGridView.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.DetailGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.DetailGridView.OptionsSelection.MultiSelect = True
        Me.DetailGridView.OptionsView.ColumnAutoWidth = False
        Me.DetailGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.DetailGridView.OptionsView.EnableAppearanceOddRow = True
        Me.DetailGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.DetailGridView.OptionsView.RowAutoHeight = True
        Me.DetailGridView.OptionsView.ShowGroupPanel = False
        '
        'GetNotesMemo
        '
        Me.GetNotesMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetNotesMemo.Location = New System.Drawing.Point(8, 394)
        Me.GetNotesMemo.MenuManager = Me.MainBarManager
        Me.GetNotesMemo.Name = "TextEditComen"
        Me.GetNotesMemo.Size = New System.Drawing.Size(374, 72)
        Me.GetNotesMemo.TabIndex = 15
        '
        'GetNotesLabel
        '
        Me.GetNotesLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetNotesLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetNotesLabel.Appearance.Options.UseForeColor = True
        Me.GetNotesLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetNotesLabel.Location = New System.Drawing.Point(163, 34)
        Me.GetNotesLabel.Name = "LabelControl11"
        Me.GetNotesLabel.Size = New System.Drawing.Size(65, 13)
        Me.GetNotesLabel.TabIndex = 112
        Me.GetNotesLabel.Text = "Para Compra"
        '
        'GetFilterEdit
        '
        Me.GetFilterEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetFilterEdit.EditValue = "0,00"
        Me.GetFilterEdit.Location = New System.Drawing.Point(142, 53)
        Me.GetFilterEdit.MenuManager = Me.MainBarManager
        Me.GetFilterEdit.Name = "TextEdit8"
        Me.GetFilterEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetFilterEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetFilterEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetFilterEdit.Properties.Appearance.Options.UseFont = True
        Me.GetFilterEdit.Properties.Appearance.Options.UseForeColor = True
        Me.GetFilterEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.GetFilterEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GetFilterEdit.Properties.Mask.BeepOnError = True
        Me.GetFilterEdit.Properties.Mask.EditMask = "n2"
        Me.GetFilterEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GetFilterEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.GetFilterEdit.Properties.NullText = "0"
        Me.GetFilterEdit.Properties.ReadOnly = True
        Me.GetFilterEdit.Properties.ValidateOnEnterKey = True
        Me.GetFilterEdit.Size = New System.Drawing.Size(91, 20)
        Me.GetFilterEdit.TabIndex = 111
        Me.GetFilterEdit.TabStop = False
        '
        'GetValueEdit
        '
        Me.GetValueEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetValueEdit.EditValue = "0,00"
        Me.GetValueEdit.Location = New System.Drawing.Point(14, 53)
        Me.GetValueEdit.MenuManager = Me.MainBarManager
        Me.GetValueEdit.Name = "TextEdit9"
        Me.GetValueEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetValueEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetValueEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.GetValueEdit.Properties.Appearance.Options.UseFont = True
        Me.GetValueEdit.Properties.Appearance.Options.UseForeColor = True
        Me.GetValueEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.GetValueEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GetValueEdit.Properties.Mask.BeepOnError = True
        Me.GetValueEdit.Properties.Mask.EditMask = "n2"
        Me.GetValueEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GetValueEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.GetValueEdit.Properties.NullText = "0"
        Me.GetValueEdit.Properties.ReadOnly = True
        Me.GetValueEdit.Properties.ValidateOnEnterKey = True
        Me.GetValueEdit.Size = New System.Drawing.Size(91, 20)
        Me.GetValueEdit.TabIndex = 110
        Me.GetValueEdit.TabStop = False
        '
        'GetValueLabel
        '
        Me.GetValueLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetValueLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.GetValueLabel.Appearance.Options.UseForeColor = True
        Me.GetValueLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetValueLabel.Location = New System.Drawing.Point(18, 34)
        Me.GetValueLabel.Name = "LabelControl12"
        Me.GetValueLabel.Size = New System.Drawing.Size(82, 13)
        Me.GetValueLabel.TabIndex = 109
        Me.GetValueLabel.Text = "Total Artículos"
        '
        'GetDetailsGroup
        '
        Me.GetDetailsGroup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetDetailsGroup.Controls.Add(Me.GetValueEdit)
        Me.GetDetailsGroup.Controls.Add(Me.CodeTextBox)
        Me.GetDetailsGroup.Controls.Add(Me.GetSaveButton)
        Me.GetDetailsGroup.Controls.Add(Me.GetNotesLabel)
        Me.GetDetailsGroup.Controls.Add(Me.StatusCaptionLabel)
        Me.GetDetailsGroup.Controls.Add(Me.GetFilterEdit)
        Me.GetDetailsGroup.Controls.Add(Me.GetValueLabel)
        Me.GetDetailsGroup.Location = New System.Drawing.Point(444, 368)
        Me.GetDetailsGroup.Name = CallerVerifier.GetString2(-1144004115)
        Me.GetDetailsGroup.Size = New System.Drawing.Size(389, 78)
        Me.GetDetailsGroup.TabIndex = 4
        Me.GetDetailsGroup.Text = CallerVerifier.GetString2(-1144286997)
        '
        'GetSaveButton
        '
        Me.GetSaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetSaveButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.GetSaveButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.GetSaveButton.Location = New System.Drawing.Point(108, 53)
        Me.GetSaveButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.GetSaveButton.Size = New System.Drawing.Size(25, 20)
        Me.GetSaveButton.TabIndex = 311
        Me.GetSaveButton.TabStop = False
        Me.GetSaveButton.Text = "&Buscar"
        Me.GetSaveButton.ToolTip = CallerVerifier.GetString2(-1144837687)
        '
        'GetCountLabel
        '
        Me.GetCountLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetCountLabel.Location = New System.Drawing.Point(73, 371)
        Me.GetCountLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.GetCountLabel.Size = New System.Drawing.Size(43, 13)
        Me.GetCountLabel.TabIndex = 27
        Me.GetCountLabel.Text = CallerVerifier.GetString2(-1144837744)
        '
        'GetCategoryLookUp
        '
        Me.GetCategoryLookUp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetCategoryLookUp.Location = New System.Drawing.Point(147, 368)
        Me.GetCategoryLookUp.MenuManager = Me.MainBarManager
        Me.GetCategoryLookUp.Name = CallerVerifier.GetString2(-1144396810)
        Me.GetCategoryLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetCategoryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetCategoryLookUp.Properties.MaxLength = 12
        Me.GetCategoryLookUp.Properties.NullText = ""
        Me.GetCategoryLookUp.Size = New System.Drawing.Size(209, 20)
        Me.GetCategoryLookUp.TabIndex = 28
        '
        'GetTotalLabel
        '
        Me.GetTotalLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetTotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetTotalLabel.Location = New System.Drawing.Point(8, 371)
        Me.GetTotalLabel.Name = "cbo1"
        Me.GetTotalLabel.Size = New System.Drawing.Size(32, 13)
        Me.GetTotalLabel.TabIndex = 29
        Me.GetTotalLabel.Text = "Pás. Seña"
        '
        'GetCloseButton
        '
        Me.GetCloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetCloseButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.GetCloseButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.GetCloseButton.Location = New System.Drawing.Point(357, 368)
        Me.GetCloseButton.Name = "ImagenObservaciones"
        Me.GetCloseButton.Size = New System.Drawing.Size(25, 20)
        Me.GetCloseButton.TabIndex = 84
        Me.GetCloseButton.TabStop = False
        Me.GetCloseButton.Text = "ImagenObservaciones"
        '
        'GetGridSplitContainer
        '
        Me.GetGridSplitContainer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetGridSplitContainer.Grid = Me.MainGrid
        Me.GetGridSplitContainer.Location = New System.Drawing.Point(4, 173)
        Me.GetGridSplitContainer.Name = "GridSplitContainer1"
        '
        'GetGridSplitContainer.Panel1
        '
        Me.GetGridSplitContainer.Panel1.Controls.Add(Me.MainGrid)
        Me.GetGridSplitContainer.Size = New System.Drawing.Size(829, 189)
        Me.GetGridSplitContainer.TabIndex = 89
        '
        'BatchProcessForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(838, 499)
        Me.Controls.Add(Me.GetCloseButton)
        Me.Controls.Add(Me.GetTotalLabel)
        Me.Controls.Add(Me.GetNotesMemo)
        Me.Controls.Add(Me.GetCountLabel)
        Me.Controls.Add(Me.GetCategoryLookUp)
        Me.Controls.Add(Me.GetDetailsGroup)
        Me.Controls.Add(Me.GetGridSplitContainer)
        Me.Controls.Add(Me.ResultsGroup)
        Me.Controls.Add(Me.SearchTextBox)
        Me.Controls.Add(Me.HeaderGroup)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.IconOptions.Icon = CType(resources.GetObject("adb.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "BatchProcessForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seguros"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryCheckEditTwo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderGroup.ResumeLayout(False)
        Me.HeaderGroup.PerformLayout()
        CType(Me.GetSearchEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateSelector.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResultsGroup.ResumeLayout(False)
        Me.ResultsGroup.PerformLayout()
        CType(Me.GetCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscountTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetNotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetFilterEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetDetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetDetailsGroup.ResumeLayout(False)
        Me.GetDetailsGroup.PerformLayout()
        CType(Me.GetCategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetGridSplitContainer.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetGridSplitContainer.Panel1.ResumeLayout(False)
        CType(Me.GetGridSplitContainer.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetGridSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetGridSplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

        ' Controls that the code of the other pieces uses and no designer piece creates, and a button
        ' for each job that nothing else starts, in one panel along the bottom (ControlLayout).
        Me.ReferenceTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.HistoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.Controls.Add(DockedPanel(Me.ReferenceTextBox, Me.HistoryLookUp))
    End Sub
End Class
