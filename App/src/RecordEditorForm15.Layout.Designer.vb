Partial Public NotInheritable Class RecordEditorForm15
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditorForm15))
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem83 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem84 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ApplyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CancelItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HelpItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AboutItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.SaveButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ResetItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolsMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.ImportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RecentMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ActiveLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ActiveHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartTimeEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndTimeEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TimeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.StatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.StatusCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TypeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TypeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LocationLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LocationLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ItemGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CustomerSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.CustomerGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ProductSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ProductGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ProductLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SupplierSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.SupplierGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SupplierLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.QuantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UnitLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RemoveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.GeneralTab = New DevExpress.XtraTab.XtraTabPage()
        Me.EndLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LimitTimeEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.LimitDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.HistoryTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ShowDetailsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.EnableCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FooterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DeadlineTimeEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.DeadlineDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RegionSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.RegionGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RegionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OwnerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ParentLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OwnerHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ParentLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.OwnerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.DetailTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailTabs.SuspendLayout()
        Me.GeneralTab.SuspendLayout()
        CType(Me.LimitTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LimitDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LimitDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HistoryTab.SuspendLayout()
        CType(Me.ShowDetailsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FooterGroup.SuspendLayout()
        CType(Me.DeadlineTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeadlineDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeadlineDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnerLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParentLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.ActiveCheck)
        Me.MainGroup.Controls.Add(Me.ActiveLabel)
        Me.MainGroup.Controls.Add(Me.ActiveHintLabel)
        Me.MainGroup.Controls.Add(Me.StartTimeEdit)
        Me.MainGroup.Controls.Add(Me.StartDateEdit)
        Me.MainGroup.Controls.Add(Me.EndTimeEdit)
        Me.MainGroup.Controls.Add(Me.EndDateEdit)
        Me.MainGroup.Controls.Add(Me.DateLabel)
        Me.MainGroup.Controls.Add(Me.TimeLabel)
        Me.MainGroup.Controls.Add(Me.NameTextEdit)
        Me.MainGroup.Controls.Add(Me.NameLabel)
        Me.MainGroup.Controls.Add(Me.CodeTextEdit)
        Me.MainGroup.Controls.Add(Me.NotesMemo)
        Me.MainGroup.Controls.Add(Me.StatusLookUp)
        Me.MainGroup.Controls.Add(Me.StatusCaptionLabel)
        Me.MainGroup.Controls.Add(Me.TypeLookUp)
        Me.MainGroup.Controls.Add(Me.TypeLabel)
        Me.MainGroup.Controls.Add(Me.LocationLookUp)
        Me.MainGroup.Controls.Add(Me.LocationLabel)
        Me.MainGroup.Location = New System.Drawing.Point(3, 3)
        Me.MainGroup.Name = "GroupControl1"
        Me.MainGroup.Size = New System.Drawing.Size(476, 297)
        Me.MainGroup.TabIndex = 0
        Me.MainGroup.Text = "Filtros"
        '
        'ActiveCheck
        '
        Me.ActiveCheck.Location = New System.Drawing.Point(83, 77)
        Me.ActiveCheck.MenuManager = Me.ToolbarManager
        Me.ActiveCheck.Name = "chklicitacion"
        Me.ActiveCheck.Properties.Caption = "Licitación"
        Me.ActiveCheck.Size = New System.Drawing.Size(79, 20)
        Me.ActiveCheck.TabIndex = 331
        '
        'ToolbarManager
        '
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.SecondaryBar})
        Me.ToolbarManager.DockControls.Add(Me.TopDock)
        Me.ToolbarManager.DockControls.Add(Me.BottomDock)
        Me.ToolbarManager.DockControls.Add(Me.LeftDock)
        Me.ToolbarManager.DockControls.Add(Me.RightDock)
        Me.ToolbarManager.Form = Me
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveButtonItem, Me.PrintButtonItem, Me.ExportItem, Me.ToolsMenuItem, Me.ImportItem, Me.RecentMenuItem, Me.ResetItem, Me.ApplyItem, Me.CancelItem, Me.HelpItem, Me.AboutItem, Me.CloseItem})
        Me.ToolbarManager.MainMenu = Me.MainBar
        Me.ToolbarManager.MaxItemId = 15
        Me.ToolbarManager.StatusBar = Me.SecondaryBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Main menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CancelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.HelpItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AboutItem, True)})
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Main menu"
        '
        'CloseItem
        '
        Me.CloseItem.Caption = "Salir"
        Me.CloseItem.Id = 14
        Me.CloseItem.ImageOptions.Image = ImageResources.GetBitmap0992()
        Me.CloseItem.Name = "Mnuopsalir"
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ApplyItem
        '
        Me.ApplyItem.Caption = "Cancelar"
        Me.ApplyItem.Id = 10
        Me.ApplyItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.ApplyItem.Name = "BarButtonItem4"
        Me.ApplyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CancelItem
        '
        Me.CancelItem.Caption = "Imprimir"
        Me.CancelItem.Id = 11
        Me.CancelItem.ImageOptions.Image = ImageResources.LoadBitmap092()
        Me.CancelItem.Name = "btnimprimir"
        Me.CancelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.CancelItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'HelpItem
        '
        Me.HelpItem.Caption = "Guardar"
        Me.HelpItem.Id = 12
        Me.HelpItem.ImageOptions.Image = ImageResources.LoadBitmap091()
        Me.HelpItem.Name = "btneditar"
        Me.HelpItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.HelpItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'AboutItem
        '
        Me.AboutItem.Caption = "Nuevo"
        Me.AboutItem.Id = 13
        Me.AboutItem.ImageOptions.Image = ImageResources.GetBitmap1103()
        Me.AboutItem.Name = "btnnuevo"
        Me.AboutItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SecondaryBar
        '
        Me.SecondaryBar.BarName = "Status bar"
        Me.SecondaryBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.SecondaryBar.DockCol = 0
        Me.SecondaryBar.DockRow = 0
        Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.SecondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintButtonItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ResetItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolsMenuItem)})
        Me.SecondaryBar.OptionsBar.AllowQuickCustomization = False
        Me.SecondaryBar.OptionsBar.DrawDragBorder = False
        Me.SecondaryBar.OptionsBar.UseWholeRow = True
        Me.SecondaryBar.Text = "Status bar"
        '
        'SaveButtonItem
        '
        Me.SaveButtonItem.Caption = "Guardar y salir"
        Me.SaveButtonItem.Id = 0
        Me.SaveButtonItem.ImageOptions.Image = CType(resources.GetObject("Mnuoperaciones.ImageOptions.Image"), System.Drawing.Image)
        Me.SaveButtonItem.Name = "Mnuoperaciones"
        Me.SaveButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExportItem
        '
        Me.ExportItem.Caption = "Clientes"
        Me.ExportItem.Id = 4
        Me.ExportItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.ExportItem.Name = "Mnucliente"
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintButtonItem
        '
        Me.PrintButtonItem.Caption = "Caja"
        Me.PrintButtonItem.Id = 2
        Me.PrintButtonItem.ImageOptions.Image = CType(resources.GetObject("Bar2.ImageOptions.Image"), System.Drawing.Image)
        Me.PrintButtonItem.Name = "Bar2"
        Me.PrintButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ResetItem
        '
        Me.ResetItem.Caption = "Usuarios"
        Me.ResetItem.Id = 9
        Me.ResetItem.ImageOptions.Image = ImageResources.BitmapResource087()
        Me.ResetItem.Name = "Mnuadministracion"
        Me.ResetItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ToolsMenuItem
        '
        Me.ToolsMenuItem.Caption = "Panel de Control"
        Me.ToolsMenuItem.Id = 6
        Me.ToolsMenuItem.ImageOptions.Image = ImageResources.BitmapResource066()
        Me.ToolsMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ImportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RecentMenuItem)})
        Me.ToolsMenuItem.Name = "Mnupanelcontrol"
        Me.ToolsMenuItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ImportItem
        '
        Me.ImportItem.Caption = "Accesos"
        Me.ImportItem.Id = 7
        Me.ImportItem.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.ImportItem.Name = "Mnuaccesos"
        Me.ImportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RecentMenuItem
        '
        Me.RecentMenuItem.Caption = "Cola Whatsapp"
        Me.RecentMenuItem.Id = 8
        Me.RecentMenuItem.ImageOptions.Image = ImageResources.GetBitmap1214()
        Me.RecentMenuItem.Name = "Bar4"
        Me.RecentMenuItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.ToolbarManager
        Me.TopDock.Size = New System.Drawing.Size(931, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 357)
        Me.BottomDock.Manager = Me.ToolbarManager
        Me.BottomDock.Size = New System.Drawing.Size(931, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Manager = Me.ToolbarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 333)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(931, 24)
        Me.RightDock.Manager = Me.ToolbarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 333)
        '
        'ActiveLabel
        '
        Me.ActiveLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.ActiveLabel.Location = New System.Drawing.Point(12, 53)
        Me.ActiveLabel.Name = "LabelControl46"
        Me.ActiveLabel.Size = New System.Drawing.Size(24, 13)
        Me.ActiveLabel.TabIndex = 118
        Me.ActiveLabel.Text = "Hora:"
        '
        'ActiveHintLabel
        '
        Me.ActiveHintLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.ActiveHintLabel.Location = New System.Drawing.Point(12, 27)
        Me.ActiveHintLabel.Name = "LabelControl45"
        Me.ActiveHintLabel.Size = New System.Drawing.Size(37, 13)
        Me.ActiveHintLabel.TabIndex = 117
        Me.ActiveHintLabel.Text = "Desde:"
        '
        'StartTimeEdit
        '
        Me.StartTimeEdit.EditValue = New Date(2012, 7, 24, 0, 0, 0, 0)
        Me.StartTimeEdit.Location = New System.Drawing.Point(176, 50)
        Me.StartTimeEdit.Name = "txthora"
        Me.StartTimeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.StartTimeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartTimeEdit.Properties.Mask.EditMask = "t"
        Me.StartTimeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartTimeEdit.Size = New System.Drawing.Size(66, 20)
        Me.StartTimeEdit.TabIndex = 116
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(85, 50)
        Me.StartDateEdit.MenuManager = Me.ToolbarManager
        Me.StartDateEdit.Name = "dtpfechafiltro"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 115
        '
        'EndTimeEdit
        '
        Me.EndTimeEdit.EditValue = New Date(2012, 7, 24, 0, 0, 0, 0)
        Me.EndTimeEdit.Location = New System.Drawing.Point(176, 24)
        Me.EndTimeEdit.Name = "txthorafiltro"
        Me.EndTimeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.EndTimeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndTimeEdit.Properties.Mask.EditMask = "t"
        Me.EndTimeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndTimeEdit.Size = New System.Drawing.Size(66, 20)
        Me.EndTimeEdit.TabIndex = 114
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(85, 24)
        Me.EndDateEdit.MenuManager = Me.ToolbarManager
        Me.EndDateEdit.Name = "dtpfecha"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 113
        '
        'DateLabel
        '
        Me.DateLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.DateLabel.Location = New System.Drawing.Point(11, 156)
        Me.DateLabel.Name = "LabelControl25"
        Me.DateLabel.Size = New System.Drawing.Size(52, 13)
        Me.DateLabel.TabIndex = 112
        Me.DateLabel.Text = "Asunto/Ref."
        '
        'TimeLabel
        '
        Me.TimeLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.TimeLabel.Location = New System.Drawing.Point(11, 131)
        Me.TimeLabel.Name = "LabelControl24"
        Me.TimeLabel.Size = New System.Drawing.Size(38, 13)
        Me.TimeLabel.TabIndex = 111
        Me.TimeLabel.Text = "Detalle:"
        '
        'NameTextEdit
        '
        Me.NameTextEdit.Location = New System.Drawing.Point(85, 128)
        Me.NameTextEdit.MenuManager = Me.ToolbarManager
        Me.NameTextEdit.Name = "txtDescrip"
        Me.NameTextEdit.Size = New System.Drawing.Size(380, 20)
        Me.NameTextEdit.TabIndex = 110
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.NameLabel.Location = New System.Drawing.Point(11, 105)
        Me.NameLabel.Name = "LabelControl79"
        Me.NameLabel.Size = New System.Drawing.Size(25, 13)
        Me.NameLabel.TabIndex = 109
        Me.NameLabel.Text = "Título"
        '
        'CodeTextEdit
        '
        Me.CodeTextEdit.Location = New System.Drawing.Point(85, 102)
        Me.CodeTextEdit.MenuManager = Me.ToolbarManager
        Me.CodeTextEdit.Name = "txtreferencia"
        Me.CodeTextEdit.Size = New System.Drawing.Size(380, 20)
        Me.CodeTextEdit.TabIndex = 108
        '
        'NotesMemo
        '
        Me.NotesMemo.Location = New System.Drawing.Point(85, 154)
        Me.NotesMemo.MenuManager = Me.ToolbarManager
        Me.NotesMemo.Name = "mmdetalle"
        Me.NotesMemo.Size = New System.Drawing.Size(380, 138)
        Me.NotesMemo.TabIndex = 107
        '
        'StatusLookUp
        '
        Me.StatusLookUp.Location = New System.Drawing.Point(322, 76)
        Me.StatusLookUp.MenuManager = Me.ToolbarManager
        Me.StatusLookUp.Name = "cbotipoaviso"
        Me.StatusLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StatusLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusLookUp.Properties.MaxLength = 12
        Me.StatusLookUp.Properties.NullText = ""
        Me.StatusLookUp.Size = New System.Drawing.Size(143, 20)
        Me.StatusLookUp.TabIndex = 106
        '
        'StatusCaptionLabel
        '
        Me.StatusCaptionLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.StatusCaptionLabel.Location = New System.Drawing.Point(249, 79)
        Me.StatusCaptionLabel.Name = "LabelControl3"
        Me.StatusCaptionLabel.Size = New System.Drawing.Size(30, 13)
        Me.StatusCaptionLabel.TabIndex = 105
        Me.StatusCaptionLabel.Text = "Aviso:"
        '
        'TypeLookUp
        '
        Me.TypeLookUp.Location = New System.Drawing.Point(322, 50)
        Me.TypeLookUp.MenuManager = Me.ToolbarManager
        Me.TypeLookUp.Name = "cbotipousuario"
        Me.TypeLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TypeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeLookUp.Properties.MaxLength = 12
        Me.TypeLookUp.Properties.NullText = ""
        Me.TypeLookUp.Size = New System.Drawing.Size(143, 20)
        Me.TypeLookUp.TabIndex = 104
        '
        'TypeLabel
        '
        Me.TypeLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.TypeLabel.Location = New System.Drawing.Point(249, 53)
        Me.TypeLabel.Name = "LabelControl80"
        Me.TypeLabel.Size = New System.Drawing.Size(52, 13)
        Me.TypeLabel.TabIndex = 103
        Me.TypeLabel.Text = "Receptor:"
        '
        'LocationLookUp
        '
        Me.LocationLookUp.Location = New System.Drawing.Point(322, 24)
        Me.LocationLookUp.MenuManager = Me.ToolbarManager
        Me.LocationLookUp.Name = "cbousuario"
        Me.LocationLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LocationLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LocationLookUp.Properties.MaxLength = 12
        Me.LocationLookUp.Properties.NullText = ""
        Me.LocationLookUp.Size = New System.Drawing.Size(143, 20)
        Me.LocationLookUp.TabIndex = 102
        '
        'LocationLabel
        '
        Me.LocationLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LocationLabel.Location = New System.Drawing.Point(249, 27)
        Me.LocationLabel.Name = "LocationLabel"
        Me.LocationLabel.Size = New System.Drawing.Size(35, 13)
        Me.LocationLabel.TabIndex = 101
        Me.LocationLabel.Text = "LocationLabel"
        '
        'ItemSearchLookUp
        '
        Me.ItemSearchLookUp.EditValue = ""
        Me.ItemSearchLookUp.Location = New System.Drawing.Point(128, 24)
        Me.ItemSearchLookUp.Name = "ItemSearchLookUp"
        Me.ItemSearchLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemSearchLookUp.Properties.NullText = ""
        Me.ItemSearchLookUp.Properties.PopupView = Me.ItemGridView
        Me.ItemSearchLookUp.Size = New System.Drawing.Size(248, 20)
        Me.ItemSearchLookUp.TabIndex = 86
        '
        'ItemGridView
        '
        Me.ItemGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.ItemGridView.Name = "GridView1"
        Me.ItemGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ItemGridView.OptionsView.ShowGroupPanel = False
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.TitleLabel.Location = New System.Drawing.Point(9, 27)
        Me.TitleLabel.Name = "LabelControl47"
        Me.TitleLabel.Size = New System.Drawing.Size(40, 13)
        Me.TitleLabel.TabIndex = 85
        Me.TitleLabel.Text = "Estado:"
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.StatusLabel.Location = New System.Drawing.Point(9, 53)
        Me.StatusLabel.Name = "labelcontrolfecha"
        Me.StatusLabel.Size = New System.Drawing.Size(107, 13)
        Me.StatusLabel.TabIndex = 94
        Me.StatusLabel.Text = "Fecha creación/motiv:"
        '
        'HintLabel
        '
        Me.HintLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.HintLabel.Location = New System.Drawing.Point(9, 157)
        Me.HintLabel.Name = "LabelControl20"
        Me.HintLabel.Size = New System.Drawing.Size(99, 13)
        Me.HintLabel.TabIndex = 92
        Me.HintLabel.Text = "Investigador/validó:"
        '
        'CustomerSearchLookUp
        '
        Me.CustomerSearchLookUp.Location = New System.Drawing.Point(128, 50)
        Me.CustomerSearchLookUp.MenuManager = Me.ToolbarManager
        Me.CustomerSearchLookUp.Name = "cbousuariofiltro"
        Me.CustomerSearchLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CustomerSearchLookUp.Properties.NullText = ""
        Me.CustomerSearchLookUp.Properties.PopupView = Me.CustomerGridView
        Me.CustomerSearchLookUp.Properties.ValidateOnEnterKey = True
        Me.CustomerSearchLookUp.Size = New System.Drawing.Size(248, 20)
        Me.CustomerSearchLookUp.TabIndex = 93
        '
        'CustomerGridView
        '
        Me.CustomerGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.CustomerGridView.Name = "GridView3"
        Me.CustomerGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.CustomerGridView.OptionsView.ShowGroupPanel = False
        '
        'ProductSearchLookUp
        '
        Me.ProductSearchLookUp.Location = New System.Drawing.Point(128, 154)
        Me.ProductSearchLookUp.MenuManager = Me.ToolbarManager
        Me.ProductSearchLookUp.Name = "cbotipoavisofiltro"
        Me.ProductSearchLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductSearchLookUp.Properties.NullText = ""
        Me.ProductSearchLookUp.Properties.PopupView = Me.ProductGridView
        Me.ProductSearchLookUp.Properties.ValidateOnEnterKey = True
        Me.ProductSearchLookUp.Size = New System.Drawing.Size(248, 20)
        Me.ProductSearchLookUp.TabIndex = 91
        '
        'ProductGridView
        '
        Me.ProductGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.ProductGridView.Name = "GridView2"
        Me.ProductGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ProductGridView.OptionsView.ShowGroupPanel = False
        '
        'ProductLabel
        '
        Me.ProductLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.ProductLabel.Location = New System.Drawing.Point(9, 79)
        Me.ProductLabel.Name = "LabelControl2"
        Me.ProductLabel.Size = New System.Drawing.Size(57, 13)
        Me.ProductLabel.TabIndex = 99
        Me.ProductLabel.Text = "Rubricado:"
        '
        'CategoryLookUp
        '
        Me.CategoryLookUp.Location = New System.Drawing.Point(128, 76)
        Me.CategoryLookUp.MenuManager = Me.ToolbarManager
        Me.CategoryLookUp.Name = "SearchLookUpEdit1"
        Me.CategoryLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CategoryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookUp.Properties.MaxLength = 12
        Me.CategoryLookUp.Properties.NullText = ""
        Me.CategoryLookUp.Size = New System.Drawing.Size(248, 20)
        Me.CategoryLookUp.TabIndex = 100
        '
        'SupplierSearchLookUp
        '
        Me.SupplierSearchLookUp.EditValue = ""
        Me.SupplierSearchLookUp.Location = New System.Drawing.Point(128, 128)
        Me.SupplierSearchLookUp.Name = "SupplierSearchLookUp"
        Me.SupplierSearchLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SupplierSearchLookUp.Properties.NullText = ""
        Me.SupplierSearchLookUp.Properties.PopupView = Me.SupplierGridView
        Me.SupplierSearchLookUp.Size = New System.Drawing.Size(248, 20)
        Me.SupplierSearchLookUp.TabIndex = 106
        '
        'SupplierGridView
        '
        Me.SupplierGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.SupplierGridView.Name = "SupplierGridView"
        Me.SupplierGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SupplierGridView.OptionsView.ShowGroupPanel = False
        '
        'SupplierLabel
        '
        Me.SupplierLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.SupplierLabel.Location = New System.Drawing.Point(9, 131)
        Me.SupplierLabel.Name = "SupplierLabel"
        Me.SupplierLabel.Size = New System.Drawing.Size(64, 13)
        Me.SupplierLabel.TabIndex = 105
        Me.SupplierLabel.Text = "SupplierLabel"
        '
        'FirstButton
        '
        Me.FirstButton.ImageOptions.Image = CType(resources.GetObject("btnactualizarnota.ImageOptions.Image"), System.Drawing.Image)
        Me.FirstButton.Location = New System.Drawing.Point(377, 24)
        Me.FirstButton.Name = "btnactualizarnota"
        Me.FirstButton.Size = New System.Drawing.Size(26, 20)
        Me.FirstButton.TabIndex = 307
        Me.FirstButton.TabStop = False
        Me.FirstButton.ToolTip = "Actualizar"
        '
        'QuantityLabel
        '
        Me.QuantityLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.QuantityLabel.Location = New System.Drawing.Point(9, 105)
        Me.QuantityLabel.Name = "LabelControl78"
        Me.QuantityLabel.Size = New System.Drawing.Size(26, 13)
        Me.QuantityLabel.TabIndex = 312
        Me.QuantityLabel.Text = "Cant."
        '
        'UnitLookUp
        '
        Me.UnitLookUp.Location = New System.Drawing.Point(128, 102)
        Me.UnitLookUp.MenuManager = Me.ToolbarManager
        Me.UnitLookUp.Name = "cbocalculo"
        Me.UnitLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.UnitLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UnitLookUp.Properties.MaxLength = 12
        Me.UnitLookUp.Properties.NullText = ""
        Me.UnitLookUp.Size = New System.Drawing.Size(248, 20)
        Me.UnitLookUp.TabIndex = 313
        '
        'ClearButton
        '
        Me.ClearButton.ImageOptions.Image = CType(resources.GetObject("cbbusca.ImageOptions.Image"), System.Drawing.Image)
        Me.ClearButton.Location = New System.Drawing.Point(377, 50)
        Me.ClearButton.Name = "cbbusca"
        Me.ClearButton.Size = New System.Drawing.Size(26, 20)
        Me.ClearButton.TabIndex = 318
        Me.ClearButton.TabStop = False
        Me.ClearButton.ToolTip = "Agregar nuevo estado"
        '
        'RemoveButton
        '
        Me.RemoveButton.ImageOptions.Image = CType(resources.GetObject("Button13.ImageOptions.Image"), System.Drawing.Image)
        Me.RemoveButton.Location = New System.Drawing.Point(377, 128)
        Me.RemoveButton.Name = "Button13"
        Me.RemoveButton.Size = New System.Drawing.Size(26, 20)
        Me.RemoveButton.TabIndex = 320
        Me.RemoveButton.TabStop = False
        Me.RemoveButton.ToolTip = "Investigado/validado por"
        '
        'AddButton
        '
        Me.AddButton.ImageOptions.Image = CType(resources.GetObject("BtnNueva.ImageOptions.Image"), System.Drawing.Image)
        Me.AddButton.Location = New System.Drawing.Point(377, 154)
        Me.AddButton.Name = "BtnNueva"
        Me.AddButton.Size = New System.Drawing.Size(26, 20)
        Me.AddButton.TabIndex = 321
        Me.AddButton.TabStop = False
        Me.AddButton.ToolTip = "Nuevo Cliente"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.ExportButton)
        Me.DetailsGroup.Controls.Add(Me.ImportButton)
        Me.DetailsGroup.Controls.Add(Me.RefreshButton)
        Me.DetailsGroup.Controls.Add(Me.ResetButton)
        Me.DetailsGroup.Controls.Add(Me.ItemSearchLookUp)
        Me.DetailsGroup.Controls.Add(Me.AddButton)
        Me.DetailsGroup.Controls.Add(Me.ProductSearchLookUp)
        Me.DetailsGroup.Controls.Add(Me.RemoveButton)
        Me.DetailsGroup.Controls.Add(Me.CustomerSearchLookUp)
        Me.DetailsGroup.Controls.Add(Me.ClearButton)
        Me.DetailsGroup.Controls.Add(Me.TitleLabel)
        Me.DetailsGroup.Controls.Add(Me.QuantityLabel)
        Me.DetailsGroup.Controls.Add(Me.HintLabel)
        Me.DetailsGroup.Controls.Add(Me.UnitLookUp)
        Me.DetailsGroup.Controls.Add(Me.StatusLabel)
        Me.DetailsGroup.Controls.Add(Me.FirstButton)
        Me.DetailsGroup.Controls.Add(Me.CategoryLookUp)
        Me.DetailsGroup.Controls.Add(Me.SupplierSearchLookUp)
        Me.DetailsGroup.Controls.Add(Me.ProductLabel)
        Me.DetailsGroup.Controls.Add(Me.SupplierLabel)
        Me.DetailsGroup.Location = New System.Drawing.Point(485, 30)
        Me.DetailsGroup.Name = "GroupControl2"
        Me.DetailsGroup.Size = New System.Drawing.Size(435, 182)
        Me.DetailsGroup.TabIndex = 326
        Me.DetailsGroup.Text = "Cuenta por -----"
        '
        'ExportButton
        '
        Me.ExportButton.ImageOptions.Image = CType(resources.GetObject("Btncargaraviso.ImageOptions.Image"), System.Drawing.Image)
        Me.ExportButton.ImageOptions.Location = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.ExportButton.Location = New System.Drawing.Point(405, 154)
        Me.ExportButton.Name = "Btncargaraviso"
        Me.ExportButton.Size = New System.Drawing.Size(25, 20)
        Me.ExportButton.TabIndex = 325
        Me.ExportButton.TabStop = False
        Me.ExportButton.Text = "Borrar"
        Me.ExportButton.ToolTip = "Responder"
        '
        'ImportButton
        '
        Me.ImportButton.ImageOptions.Image = CType(resources.GetObject("btneliminarnota.ImageOptions.Image"), System.Drawing.Image)
        Me.ImportButton.ImageOptions.Location = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.ImportButton.Location = New System.Drawing.Point(405, 128)
        Me.ImportButton.Name = "btneliminarnota"
        Me.ImportButton.Size = New System.Drawing.Size(25, 20)
        Me.ImportButton.TabIndex = 324
        Me.ImportButton.TabStop = False
        Me.ImportButton.Text = "Borrar"
        '
        'RefreshButton
        '
        Me.RefreshButton.ImageOptions.Image = CType(resources.GetObject("btnregistrarnota.ImageOptions.Image"), System.Drawing.Image)
        Me.RefreshButton.ImageOptions.Location = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.RefreshButton.Location = New System.Drawing.Point(405, 50)
        Me.RefreshButton.Name = "Borrar"
        Me.RefreshButton.Size = New System.Drawing.Size(25, 20)
        Me.RefreshButton.TabIndex = 323
        Me.RefreshButton.TabStop = False
        Me.RefreshButton.Text = "Borrar"
        '
        'ResetButton
        '
        Me.ResetButton.ImageOptions.Image = CType(resources.GetObject("btncancelarnota.ImageOptions.Image"), System.Drawing.Image)
        Me.ResetButton.ImageOptions.Location = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.ResetButton.Location = New System.Drawing.Point(405, 24)
        Me.ResetButton.Name = "btncancelarnota"
        Me.ResetButton.Size = New System.Drawing.Size(25, 20)
        Me.ResetButton.TabIndex = 322
        Me.ResetButton.TabStop = False
        Me.ResetButton.Text = "Borrar"
        Me.ResetButton.ToolTip = "Responder"
        '
        'DetailTabs
        '
        Me.DetailTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailTabs.Location = New System.Drawing.Point(0, 24)
        Me.DetailTabs.Name = "tab"
        Me.DetailTabs.SelectedTabPage = Me.GeneralTab
        Me.DetailTabs.Size = New System.Drawing.Size(931, 333)
        Me.DetailTabs.TabIndex = 331
        Me.DetailTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GeneralTab, Me.HistoryTab})
        '
        'GeneralTab
        '
        Me.GeneralTab.Controls.Add(Me.EndLabel)
        Me.GeneralTab.Controls.Add(Me.LimitTimeEdit)
        Me.GeneralTab.Controls.Add(Me.LimitDateEdit)
        Me.GeneralTab.Controls.Add(Me.MainGroup)
        Me.GeneralTab.Controls.Add(Me.DetailsGroup)
        Me.GeneralTab.ImageOptions.Image = CType(resources.GetObject("XtraTabPage7.ImageOptions.Image"), System.Drawing.Image)
        Me.GeneralTab.Name = "XtraTabPage7"
        Me.GeneralTab.Size = New System.Drawing.Size(929, 305)
        Me.GeneralTab.Text = "Avisos"
        '
        'EndLabel
        '
        Me.EndLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.EndLabel.Location = New System.Drawing.Point(488, 6)
        Me.EndLabel.Name = "LabelControl26"
        Me.EndLabel.Size = New System.Drawing.Size(61, 13)
        Me.EndLabel.TabIndex = 329
        Me.EndLabel.Text = "    Limite Final"
        '
        'LimitTimeEdit
        '
        Me.LimitTimeEdit.EditValue = New Date(2012, 7, 24, 0, 0, 0, 0)
        Me.LimitTimeEdit.Location = New System.Drawing.Point(652, 3)
        Me.LimitTimeEdit.Name = "txtdirip"
        Me.LimitTimeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.LimitTimeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.LimitTimeEdit.Properties.Mask.EditMask = "t"
        Me.LimitTimeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.LimitTimeEdit.Size = New System.Drawing.Size(66, 20)
        Me.LimitTimeEdit.TabIndex = 328
        '
        'LimitDateEdit
        '
        Me.LimitDateEdit.EditValue = Nothing
        Me.LimitDateEdit.Location = New System.Drawing.Point(561, 3)
        Me.LimitDateEdit.MenuManager = Me.ToolbarManager
        Me.LimitDateEdit.Name = "dtdfecha"
        Me.LimitDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LimitDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LimitDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.LimitDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.LimitDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.LimitDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.LimitDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.LimitDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.LimitDateEdit.Properties.ShowWeekNumbers = True
        Me.LimitDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.LimitDateEdit.TabIndex = 327
        '
        'HistoryTab
        '
        Me.HistoryTab.Controls.Add(Me.ShowDetailsCheck)
        Me.HistoryTab.Controls.Add(Me.EnableCheck)
        Me.HistoryTab.Controls.Add(Me.FooterGroup)
        Me.HistoryTab.Controls.Add(Me.OkButton)
        Me.HistoryTab.ImageOptions.Image = ImageResources.BitmapResource087()
        Me.HistoryTab.Name = "XtraTabPage6"
        Me.HistoryTab.Size = New System.Drawing.Size(929, 304)
        Me.HistoryTab.Text = "Notas"
        '
        'ShowDetailsCheck
        '
        Me.ShowDetailsCheck.EditValue = True
        Me.ShowDetailsCheck.Location = New System.Drawing.Point(219, 166)
        Me.ShowDetailsCheck.MenuManager = Me.ToolbarManager
        Me.ShowDetailsCheck.Name = "chkmensajeemergente"
        Me.ShowDetailsCheck.Properties.Caption = "Cola Whatsapp"
        Me.ShowDetailsCheck.Size = New System.Drawing.Size(79, 20)
        ToolTipTitleItem41.Text = "si marcas esta opción la nota"
        ToolTipItem83.LeftIndent = 6
        ToolTipItem83.Text = "Si marcas este casillero, una notificación se envia a la" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pantalla, " & "final_warning.png"
        SuperToolTip26.Items.Add(ToolTipTitleItem41)
        SuperToolTip26.Items.Add(ToolTipItem83)
        Me.ShowDetailsCheck.SuperTip = SuperToolTip26
        Me.ShowDetailsCheck.TabIndex = 333
        '
        'EnableCheck
        '
        Me.EnableCheck.EditValue = True
        Me.EnableCheck.Location = New System.Drawing.Point(11, 166)
        Me.EnableCheck.MenuManager = Me.ToolbarManager
        Me.EnableCheck.Name = "CheckEdit1"
        Me.EnableCheck.Properties.Caption = "No Visible"
        Me.EnableCheck.Size = New System.Drawing.Size(189, 20)
        ToolTipTitleItem42.Text = "si marcas esta opción la nota"
        ToolTipItem84.LeftIndent = 6
        ToolTipItem84.Text = "No visible  te " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ayudará a llevar tu "
        SuperToolTip27.Items.Add(ToolTipTitleItem42)
        SuperToolTip27.Items.Add(ToolTipItem84)
        Me.EnableCheck.SuperTip = SuperToolTip27
        Me.EnableCheck.TabIndex = 332
        '
        'FooterGroup
        '
        Me.FooterGroup.Controls.Add(Me.DeadlineTimeEdit)
        Me.FooterGroup.Controls.Add(Me.DeadlineDateEdit)
        Me.FooterGroup.Controls.Add(Me.StartLabel)
        Me.FooterGroup.Controls.Add(Me.SaveButton)
        Me.FooterGroup.Controls.Add(Me.RegionSearchLookUp)
        Me.FooterGroup.Controls.Add(Me.RegionLabel)
        Me.FooterGroup.Controls.Add(Me.CancelButton)
        Me.FooterGroup.Controls.Add(Me.OwnerLookUp)
        Me.FooterGroup.Controls.Add(Me.ParentLabel)
        Me.FooterGroup.Controls.Add(Me.OwnerHintLabel)
        Me.FooterGroup.Controls.Add(Me.ParentLookUp)
        Me.FooterGroup.Controls.Add(Me.GroupLookUp)
        Me.FooterGroup.Controls.Add(Me.OwnerLabel)
        Me.FooterGroup.Location = New System.Drawing.Point(3, 3)
        Me.FooterGroup.Name = "GroupControl4"
        Me.FooterGroup.Size = New System.Drawing.Size(435, 157)
        Me.FooterGroup.TabIndex = 331
        Me.FooterGroup.Text = "Panel de control"
        '
        'DeadlineTimeEdit
        '
        Me.DeadlineTimeEdit.EditValue = New Date(2012, 7, 24, 0, 0, 0, 0)
        Me.DeadlineTimeEdit.Location = New System.Drawing.Point(218, 25)
        Me.DeadlineTimeEdit.Name = "txthorafinal"
        Me.DeadlineTimeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.DeadlineTimeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DeadlineTimeEdit.Properties.Mask.EditMask = "t"
        Me.DeadlineTimeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DeadlineTimeEdit.Size = New System.Drawing.Size(51, 20)
        Me.DeadlineTimeEdit.TabIndex = 336
        '
        'DeadlineDateEdit
        '
        Me.DeadlineDateEdit.EditValue = Nothing
        Me.DeadlineDateEdit.Location = New System.Drawing.Point(127, 25)
        Me.DeadlineDateEdit.MenuManager = Me.ToolbarManager
        Me.DeadlineDateEdit.Name = "txtfechafinal"
        Me.DeadlineDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DeadlineDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DeadlineDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DeadlineDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.DeadlineDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DeadlineDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.DeadlineDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DeadlineDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.DeadlineDateEdit.Properties.ShowWeekNumbers = True
        Me.DeadlineDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.DeadlineDateEdit.TabIndex = 335
        '
        'StartLabel
        '
        Me.StartLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartLabel.Appearance.Options.UseFont = True
        Me.StartLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.StartLabel.Location = New System.Drawing.Point(8, 28)
        Me.StartLabel.Name = "LabelControl81"
        Me.StartLabel.Size = New System.Drawing.Size(56, 13)
        Me.StartLabel.TabIndex = 334
        Me.StartLabel.Text = "Limite Final"
        '
        'SaveButton
        '
        Me.SaveButton.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SaveButton.ImageOptions.Location = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.SaveButton.Location = New System.Drawing.Point(404, 77)
        Me.SaveButton.Name = "SimpleButton3"
        Me.SaveButton.Size = New System.Drawing.Size(25, 20)
        Me.SaveButton.TabIndex = 333
        Me.SaveButton.TabStop = False
        Me.SaveButton.Text = "Borrar"
        Me.SaveButton.ToolTip = "Responder"
        '
        'RegionSearchLookUp
        '
        Me.RegionSearchLookUp.EditValue = ""
        Me.RegionSearchLookUp.Location = New System.Drawing.Point(127, 77)
        Me.RegionSearchLookUp.Name = "BucarProductoPrimario"
        Me.RegionSearchLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionSearchLookUp.Properties.NullText = ""
        Me.RegionSearchLookUp.Properties.PopupView = Me.RegionGridView
        Me.RegionSearchLookUp.Size = New System.Drawing.Size(248, 20)
        Me.RegionSearchLookUp.TabIndex = 331
        '
        'RegionGridView
        '
        Me.RegionGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RegionGridView.Name = "GridView4"
        Me.RegionGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RegionGridView.OptionsView.ShowGroupPanel = False
        '
        'RegionLabel
        '
        Me.RegionLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.RegionLabel.Location = New System.Drawing.Point(8, 80)
        Me.RegionLabel.Name = "LabelControl85"
        Me.RegionLabel.Size = New System.Drawing.Size(40, 13)
        Me.RegionLabel.TabIndex = 330
        Me.RegionLabel.Text = "Estado:"
        '
        'CancelButton
        '
        Me.CancelButton.ImageOptions.Image = CType(resources.GetObject("SimpleButton12.ImageOptions.Image"), System.Drawing.Image)
        Me.CancelButton.Location = New System.Drawing.Point(376, 77)
        Me.CancelButton.Name = "SimpleButton12"
        Me.CancelButton.Size = New System.Drawing.Size(26, 20)
        Me.CancelButton.TabIndex = 332
        Me.CancelButton.TabStop = False
        Me.CancelButton.ToolTip = "Actualizar"
        '
        'OwnerLookUp
        '
        Me.OwnerLookUp.Location = New System.Drawing.Point(127, 51)
        Me.OwnerLookUp.MenuManager = Me.ToolbarManager
        Me.OwnerLookUp.Name = "Searchlookupbanco"
        Me.OwnerLookUp.Properties.BestFitRowCount = 100
        Me.OwnerLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OwnerLookUp.Properties.DropDownRows = 10
        Me.OwnerLookUp.Properties.NullText = ""
        Me.OwnerLookUp.Properties.ValidateOnEnterKey = True
        Me.OwnerLookUp.Size = New System.Drawing.Size(248, 20)
        Me.OwnerLookUp.TabIndex = 326
        '
        'ParentLabel
        '
        Me.ParentLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.ParentLabel.Location = New System.Drawing.Point(8, 106)
        Me.ParentLabel.Name = "LabelControl82"
        Me.ParentLabel.Size = New System.Drawing.Size(103, 13)
        Me.ParentLabel.TabIndex = 101
        Me.ParentLabel.Text = "Detalle del motivo.."
        '
        'OwnerHintLabel
        '
        Me.OwnerHintLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.OwnerHintLabel.Appearance.Options.UseForeColor = True
        Me.OwnerHintLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.OwnerHintLabel.Location = New System.Drawing.Point(8, 132)
        Me.OwnerHintLabel.Name = "LabelControl70"
        Me.OwnerHintLabel.Size = New System.Drawing.Size(43, 13)
        Me.OwnerHintLabel.TabIndex = 328
        Me.OwnerHintLabel.Text = "Con-Cred"
        '
        'ParentLookUp
        '
        Me.ParentLookUp.Location = New System.Drawing.Point(127, 103)
        Me.ParentLookUp.MenuManager = Me.ToolbarManager
        Me.ParentLookUp.Name = "ParentLookUp"
        Me.ParentLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ParentLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ParentLookUp.Properties.MaxLength = 12
        Me.ParentLookUp.Properties.NullText = ""
        Me.ParentLookUp.Size = New System.Drawing.Size(158, 20)
        Me.ParentLookUp.TabIndex = 102
        '
        'GroupLookUp
        '
        Me.GroupLookUp.Location = New System.Drawing.Point(127, 129)
        Me.GroupLookUp.Name = "Buscarcategoria"
        Me.GroupLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GroupLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GroupLookUp.Properties.MaxLength = 12
        Me.GroupLookUp.Properties.NullText = ""
        Me.GroupLookUp.Size = New System.Drawing.Size(158, 20)
        Me.GroupLookUp.TabIndex = 329
        '
        'OwnerLabel
        '
        Me.OwnerLabel.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.OwnerLabel.Location = New System.Drawing.Point(8, 54)
        Me.OwnerLabel.Name = "OwnerLabel"
        Me.OwnerLabel.Size = New System.Drawing.Size(94, 13)
        Me.OwnerLabel.TabIndex = 327
        Me.OwnerLabel.Text = "OwnerLabel"
        '
        'OkButton
        '
        Me.OkButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.OkButton.Appearance.Options.UseFont = True
        Me.OkButton.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.OkButton.Location = New System.Drawing.Point(301, 166)
        Me.OkButton.Name = "SimpleButton1"
        Me.OkButton.Size = New System.Drawing.Size(137, 32)
        Me.OkButton.TabIndex = 330
        Me.OkButton.Text = "Guardar y salir"
        '
        'RecordEditorForm15
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(931, 383)
        Me.Controls.Add(Me.DetailTabs)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "RecordEditorForm15"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tablet Head"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.DetailTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailTabs.ResumeLayout(False)
        Me.GeneralTab.ResumeLayout(False)
        Me.GeneralTab.PerformLayout()
        CType(Me.LimitTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LimitDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LimitDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HistoryTab.ResumeLayout(False)
        CType(Me.ShowDetailsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FooterGroup.ResumeLayout(False)
        Me.FooterGroup.PerformLayout()
        CType(Me.DeadlineTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeadlineDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeadlineDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionSearchLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnerLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParentLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' The controls the other pieces' code uses that no piece creates, in one scrolling panel.
        Dim layout As New System.Windows.Forms.FlowLayoutPanel() With {.Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 120, .AutoScroll = True}
        Me.dttLavorazione = New DevExpress.XtraEditors.DateEdit()
        Me.cmbTipologiaLavorazione = New DevExpress.XtraEditors.LookUpEdit()
        Me.LinkedLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DateEdit = New DevExpress.XtraEditors.DateEdit()
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.dttLavorazione, Me.cmbTipologiaLavorazione, Me.LinkedLookUp, Me.DateEdit})
        Me.Controls.Add(layout)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
