Partial Public NotInheritable Class AppointmentEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppointmentEditForm))
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl
        Me.ActiveCheck = New DevExpress.XtraEditors.CheckEdit
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainToolbar = New DevExpress.XtraBars.Bar
        Me.ShowDetailsItem = New DevExpress.XtraBars.BarCheckItem
        Me.StatusToolbar = New DevExpress.XtraBars.Bar
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem
        Me.TopDock = New DevExpress.XtraBars.BarDockControl
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl
        Me.RightDock = New DevExpress.XtraBars.BarDockControl
        Me.NewItem = New DevExpress.XtraBars.BarButtonItem
        Me.ActionsMenu = New DevExpress.XtraBars.BarSubItem
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl
        Me.RegistrationLabel = New DevExpress.XtraEditors.LabelControl
        Me.StartTimeEdit = New DevExpress.XtraEditors.TimeEdit
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit
        Me.EndTimeEdit = New DevExpress.XtraEditors.TimeEdit
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit
        Me.TypeLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.StartLabel = New DevExpress.XtraEditors.LabelControl
        Me.PeriodLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.EndLabel = New DevExpress.XtraEditors.LabelControl
        Me.OwnerLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.AmountLabel = New DevExpress.XtraEditors.LabelControl
        Me.CustomerLookup = New DevExpress.XtraEditors.SearchLookUpEdit
        Me.CustomerGridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl
        Me.TimeLabel = New DevExpress.XtraEditors.LabelControl
        Me.ProductLookup = New DevExpress.XtraEditors.SearchLookUpEdit
        Me.ProductGridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.SupplierLookup = New DevExpress.XtraEditors.SearchLookUpEdit
        Me.SupplierGridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.SupplierLabel = New DevExpress.XtraEditors.LabelControl
        Me.StatusLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.RegionLookup = New DevExpress.XtraEditors.SearchLookUpEdit
        Me.RegionGridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.RegionLabel = New DevExpress.XtraEditors.LabelControl
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl
        Me.CategoryLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton
        Me.DetailTabs = New DevExpress.XtraTab.XtraTabControl
        Me.GeneralTab = New DevExpress.XtraTab.XtraTabPage
        Me.MainGrid = New DevExpress.XtraGrid.GridControl
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeriodLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnerLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.DetailTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailTabs.SuspendLayout()
        Me.GeneralTab.SuspendLayout()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.ActiveCheck)
        Me.MainGroup.Controls.Add(Me.CodeLabel)
        Me.MainGroup.Controls.Add(Me.RegistrationLabel)
        Me.MainGroup.Controls.Add(Me.StartTimeEdit)
        Me.MainGroup.Controls.Add(Me.StartDateEdit)
        Me.MainGroup.Controls.Add(Me.EndTimeEdit)
        Me.MainGroup.Controls.Add(Me.EndDateEdit)
        Me.MainGroup.Controls.Add(Me.TypeLookup)
        Me.MainGroup.Controls.Add(Me.StartLabel)
        Me.MainGroup.Controls.Add(Me.PeriodLookup)
        Me.MainGroup.Controls.Add(Me.EndLabel)
        Me.MainGroup.Controls.Add(Me.OwnerLookup)
        Me.MainGroup.Controls.Add(Me.AmountLabel)
        Me.MainGroup.Location = New System.Drawing.Point(3, 3)
        Me.MainGroup.Name = "MainGroup"
        Me.MainGroup.Size = New System.Drawing.Size(476, 182)
        Me.MainGroup.TabIndex = 0
        Me.MainGroup.Text = "بيانات القبول"
        '
        'ActiveCheck
        '
        Me.ActiveCheck.Location = New System.Drawing.Point(83, 77)
        Me.ActiveCheck.MenuManager = Me.ToolbarManager
        Me.ActiveCheck.Name = "ActiveCheck"
        Me.ActiveCheck.Properties.Caption = "حالة مريض"
        Me.ActiveCheck.Size = New System.Drawing.Size(79, 19)
        Me.ActiveCheck.TabIndex = 331
        '
        'ToolbarManager
        '
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainToolbar, Me.StatusToolbar})
        Me.ToolbarManager.DockControls.Add(Me.TopDock)
        Me.ToolbarManager.DockControls.Add(Me.BottomDock)
        Me.ToolbarManager.DockControls.Add(Me.LeftDock)
        Me.ToolbarManager.DockControls.Add(Me.RightDock)
        Me.ToolbarManager.Form = Me
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveItem, Me.NewItem, Me.ActionsMenu, Me.ShowDetailsItem})
        Me.ToolbarManager.MainMenu = Me.MainToolbar
        Me.ToolbarManager.MaxItemId = 12
        Me.ToolbarManager.StatusBar = Me.StatusToolbar
        '
        'MainToolbar
        '
        Me.MainToolbar.BarName = "Main Menu"
        Me.MainToolbar.DockCol = 0
        Me.MainToolbar.DockRow = 0
        Me.MainToolbar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainToolbar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ShowDetailsItem)})
        Me.MainToolbar.OptionsBar.MultiLine = True
        Me.MainToolbar.OptionsBar.UseWholeRow = True
        Me.MainToolbar.Text = "Main Menu"
        '
        'ShowDetailsItem
        '
        Me.ShowDetailsItem.Caption = "طباعة"
        Me.ShowDetailsItem.Glyph = ImageResources.GetBitmap095()
        Me.ShowDetailsItem.Id = 11
        Me.ShowDetailsItem.Name = "ShowDetailsItem"
        Me.ShowDetailsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusToolbar
        '
        Me.StatusToolbar.BarName = "Custom 3"
        Me.StatusToolbar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusToolbar.DockCol = 0
        Me.StatusToolbar.DockRow = 0
        Me.StatusToolbar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusToolbar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem)})
        Me.StatusToolbar.OptionsBar.AllowQuickCustomization = False
        Me.StatusToolbar.OptionsBar.DrawDragBorder = False
        Me.StatusToolbar.OptionsBar.UseWholeRow = True
        Me.StatusToolbar.Text = "Custom 3"
        '
        'SaveItem
        '
        Me.SaveItem.Caption = TranslationModule.Translate("===> اضغط ف9 للطباعة ")
        Me.SaveItem.Glyph = CType(resources.GetObject("SaveItem.Glyph"), System.Drawing.Image)
        Me.SaveItem.Id = 0
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(1060, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 541)
        Me.BottomDock.Size = New System.Drawing.Size(1060, 27)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Size = New System.Drawing.Size(0, 517)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(1060, 24)
        Me.RightDock.Size = New System.Drawing.Size(0, 517)
        '
        'NewItem
        '
        Me.NewItem.Caption = "طباعة"
        Me.NewItem.Glyph = ImageResources.BitmapResource024()
        Me.NewItem.Id = 7
        Me.NewItem.Name = "NewItem"
        Me.NewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ActionsMenu
        '
        Me.ActionsMenu.Caption = "تعديل"
        Me.ActionsMenu.Glyph = ImageResources.GetBitmap1214()
        Me.ActionsMenu.Id = 8
        Me.ActionsMenu.Name = "ActionsMenu"
        Me.ActionsMenu.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CodeLabel.Location = New System.Drawing.Point(12, 53)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.Size = New System.Drawing.Size(24, 13)
        Me.CodeLabel.TabIndex = 118
        Me.CodeLabel.Text = "طبيب:"
        '
        'RegistrationLabel
        '
        Me.RegistrationLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.RegistrationLabel.Location = New System.Drawing.Point(12, 27)
        Me.RegistrationLabel.Name = "RegistrationLabel"
        Me.RegistrationLabel.Size = New System.Drawing.Size(37, 13)
        Me.RegistrationLabel.TabIndex = 117
        Me.RegistrationLabel.Text = "تسجيل:"
        '
        'StartTimeEdit
        '
        Me.StartTimeEdit.EditValue = New Date(2012, 7, 24, 0, 0, 0, 0)
        Me.StartTimeEdit.Location = New System.Drawing.Point(176, 50)
        Me.StartTimeEdit.Name = "StartTimeEdit"
        Me.StartTimeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.StartTimeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartTimeEdit.Properties.Mask.EditMask = "#########"
        Me.StartTimeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartTimeEdit.Size = New System.Drawing.Size(66, 20)
        Me.StartTimeEdit.TabIndex = 116
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(85, 50)
        Me.StartDateEdit.MenuManager = Me.ToolbarManager
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "d"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "d"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = "d"
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 115
        '
        'EndTimeEdit
        '
        Me.EndTimeEdit.EditValue = New Date(2012, 7, 24, 0, 0, 0, 0)
        Me.EndTimeEdit.Location = New System.Drawing.Point(176, 24)
        Me.EndTimeEdit.Name = "EndTimeEdit"
        Me.EndTimeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.EndTimeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndTimeEdit.Properties.Mask.EditMask = "#########"
        Me.EndTimeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndTimeEdit.Size = New System.Drawing.Size(66, 20)
        Me.EndTimeEdit.TabIndex = 114
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(85, 24)
        Me.EndDateEdit.MenuManager = Me.ToolbarManager
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "d"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "d"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = "d"
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 113
        '
        'TypeLookup
        '
        Me.TypeLookup.Location = New System.Drawing.Point(322, 76)
        Me.TypeLookup.MenuManager = Me.ToolbarManager
        Me.TypeLookup.Name = "TypeLookup"
        Me.TypeLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TypeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeLookup.Properties.MaxLength = 12
        Me.TypeLookup.Properties.NullText = String.Empty
        Me.TypeLookup.Size = New System.Drawing.Size(143, 20)
        Me.TypeLookup.TabIndex = 106
        '
        'StartLabel
        '
        Me.StartLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.StartLabel.Location = New System.Drawing.Point(249, 79)
        Me.StartLabel.Name = "StartLabel"
        Me.StartLabel.Size = New System.Drawing.Size(30, 13)
        Me.StartLabel.TabIndex = 105
        Me.StartLabel.Text = "مدينة:"
        '
        'PeriodLookup
        '
        Me.PeriodLookup.Location = New System.Drawing.Point(322, 50)
        Me.PeriodLookup.MenuManager = Me.ToolbarManager
        Me.PeriodLookup.Name = "PeriodLookup"
        Me.PeriodLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PeriodLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PeriodLookup.Properties.MaxLength = 12
        Me.PeriodLookup.Properties.NullText = String.Empty
        Me.PeriodLookup.Size = New System.Drawing.Size(143, 20)
        Me.PeriodLookup.TabIndex = 104
        '
        'EndLabel
        '
        Me.EndLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.EndLabel.Location = New System.Drawing.Point(249, 53)
        Me.EndLabel.Name = "EndLabel"
        Me.EndLabel.Size = New System.Drawing.Size(52, 13)
        Me.EndLabel.TabIndex = 103
        Me.EndLabel.Text = "بلد المريض:"
        '
        'OwnerLookup
        '
        Me.OwnerLookup.Location = New System.Drawing.Point(322, 24)
        Me.OwnerLookup.MenuManager = Me.ToolbarManager
        Me.OwnerLookup.Name = "OwnerLookup"
        Me.OwnerLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.OwnerLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OwnerLookup.Properties.MaxLength = 12
        Me.OwnerLookup.Properties.NullText = String.Empty
        Me.OwnerLookup.Size = New System.Drawing.Size(143, 20)
        Me.OwnerLookup.TabIndex = 102
        '
        'AmountLabel
        '
        Me.AmountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.AmountLabel.Location = New System.Drawing.Point(249, 27)
        Me.AmountLabel.Name = "AmountLabel"
        Me.AmountLabel.Size = New System.Drawing.Size(35, 13)
        Me.AmountLabel.TabIndex = 101
        Me.AmountLabel.Text = "مريض:"
        '
        'CustomerLookup
        '
        Me.CustomerLookup.EditValue = String.Empty
        Me.CustomerLookup.Location = New System.Drawing.Point(128, 24)
        Me.CustomerLookup.Name = "CustomerLookup"
        Me.CustomerLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CustomerLookup.Properties.NullText = String.Empty
        Me.CustomerLookup.Properties.View = Me.CustomerGridView
        Me.CustomerLookup.Size = New System.Drawing.Size(248, 20)
        Me.CustomerLookup.TabIndex = 86
        '
        'CustomerGridView
        '
        Me.CustomerGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.CustomerGridView.Name = "CustomerGridView"
        Me.CustomerGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.CustomerGridView.OptionsView.ShowGroupPanel = False
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLabel.Location = New System.Drawing.Point(9, 27)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(40, 13)
        Me.TitleLabel.TabIndex = 85
        Me.TitleLabel.Text = ""
        '
        'DateLabel
        '
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.DateLabel.Location = New System.Drawing.Point(9, 53)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Size = New System.Drawing.Size(107, 13)
        Me.DateLabel.TabIndex = 94
        Me.DateLabel.Text = ""
        '
        'TimeLabel
        '
        Me.TimeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TimeLabel.Location = New System.Drawing.Point(9, 157)
        Me.TimeLabel.Name = "TimeLabel"
        Me.TimeLabel.Size = New System.Drawing.Size(99, 13)
        Me.TimeLabel.TabIndex = 92
        Me.TimeLabel.Text = ""
        '
        'ProductLookup
        '
        Me.ProductLookup.Location = New System.Drawing.Point(128, 50)
        Me.ProductLookup.MenuManager = Me.ToolbarManager
        Me.ProductLookup.Name = "ProductLookup"
        Me.ProductLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductLookup.Properties.NullText = String.Empty
        Me.ProductLookup.Properties.ValidateOnEnterKey = True
        Me.ProductLookup.Properties.View = Me.ProductGridView
        Me.ProductLookup.Size = New System.Drawing.Size(248, 20)
        Me.ProductLookup.TabIndex = 93
        '
        'ProductGridView
        '
        Me.ProductGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.ProductGridView.Name = "ProductGridView"
        Me.ProductGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ProductGridView.OptionsView.ShowGroupPanel = False
        '
        'SupplierLookup
        '
        Me.SupplierLookup.Location = New System.Drawing.Point(128, 154)
        Me.SupplierLookup.MenuManager = Me.ToolbarManager
        Me.SupplierLookup.Name = "SupplierLookup"
        Me.SupplierLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SupplierLookup.Properties.NullText = String.Empty
        Me.SupplierLookup.Properties.ValidateOnEnterKey = True
        Me.SupplierLookup.Properties.View = Me.SupplierGridView
        Me.SupplierLookup.Size = New System.Drawing.Size(248, 20)
        Me.SupplierLookup.TabIndex = 91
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
        Me.SupplierLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SupplierLabel.Location = New System.Drawing.Point(9, 79)
        Me.SupplierLabel.Name = "SupplierLabel"
        Me.SupplierLabel.Size = New System.Drawing.Size(57, 13)
        Me.SupplierLabel.TabIndex = 99
        Me.SupplierLabel.Text = ""
        '
        'StatusLookup
        '
        Me.StatusLookup.Location = New System.Drawing.Point(128, 76)
        Me.StatusLookup.MenuManager = Me.ToolbarManager
        Me.StatusLookup.Name = "StatusLookup"
        Me.StatusLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StatusLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusLookup.Properties.MaxLength = 12
        Me.StatusLookup.Properties.NullText = String.Empty
        Me.StatusLookup.Size = New System.Drawing.Size(248, 20)
        Me.StatusLookup.TabIndex = 100
        '
        'RegionLookup
        '
        Me.RegionLookup.EditValue = String.Empty
        Me.RegionLookup.Location = New System.Drawing.Point(128, 128)
        Me.RegionLookup.Name = "RegionLookup"
        Me.RegionLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionLookup.Properties.NullText = String.Empty
        Me.RegionLookup.Properties.View = Me.RegionGridView
        Me.RegionLookup.Size = New System.Drawing.Size(248, 20)
        Me.RegionLookup.TabIndex = 106
        '
        'RegionGridView
        '
        Me.RegionGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RegionGridView.Name = "RegionGridView"
        Me.RegionGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RegionGridView.OptionsView.ShowGroupPanel = False
        '
        'RegionLabel
        '
        Me.RegionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.RegionLabel.Location = New System.Drawing.Point(9, 131)
        Me.RegionLabel.Name = "RegionLabel"
        Me.RegionLabel.Size = New System.Drawing.Size(64, 13)
        Me.RegionLabel.TabIndex = 105
        Me.RegionLabel.Text = TranslationModule.Translate("")
        '
        'SearchButton
        '
        Me.SearchButton.Image = CType(resources.GetObject("SearchButton.Image"), System.Drawing.Image)
        Me.SearchButton.Location = New System.Drawing.Point(377, 24)
        Me.SearchButton.Name = "SearchButton"
        Me.SearchButton.Size = New System.Drawing.Size(26, 20)
        Me.SearchButton.TabIndex = 307
        Me.SearchButton.TabStop = False
        Me.SearchButton.ToolTip = ""
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.NoteLabel.Location = New System.Drawing.Point(9, 105)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(26, 13)
        Me.NoteLabel.TabIndex = 312
        Me.NoteLabel.Text = ""
        '
        'CategoryLookup
        '
        Me.CategoryLookup.Location = New System.Drawing.Point(128, 102)
        Me.CategoryLookup.MenuManager = Me.ToolbarManager
        Me.CategoryLookup.Name = "CategoryLookup"
        Me.CategoryLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CategoryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookup.Properties.MaxLength = 12
        Me.CategoryLookup.Properties.NullText = String.Empty
        Me.CategoryLookup.Size = New System.Drawing.Size(248, 20)
        Me.CategoryLookup.TabIndex = 313
        '
        'PrintButton
        '
        Me.PrintButton.Image = CType(resources.GetObject("PrintButton.Image"), System.Drawing.Image)
        Me.PrintButton.Location = New System.Drawing.Point(377, 50)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New System.Drawing.Size(26, 20)
        Me.PrintButton.TabIndex = 318
        Me.PrintButton.TabStop = False
        Me.PrintButton.ToolTip = ""
        '
        'ExportButton
        '
        Me.ExportButton.Image = CType(resources.GetObject("ExportButton.Image"), System.Drawing.Image)
        Me.ExportButton.Location = New System.Drawing.Point(377, 128)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(26, 20)
        Me.ExportButton.TabIndex = 320
        Me.ExportButton.TabStop = False
        Me.ExportButton.ToolTip = ""
        '
        'ResetButton
        '
        Me.ResetButton.Image = CType(resources.GetObject("ResetButton.Image"), System.Drawing.Image)
        Me.ResetButton.Location = New System.Drawing.Point(377, 154)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(26, 20)
        Me.ResetButton.TabIndex = 321
        Me.ResetButton.TabStop = False
        Me.ResetButton.ToolTip = ""
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.CloseButton)
        Me.DetailsGroup.Controls.Add(Me.HelpButton)
        Me.DetailsGroup.Controls.Add(Me.ApplyButton)
        Me.DetailsGroup.Controls.Add(Me.RefreshButton)
        Me.DetailsGroup.Controls.Add(Me.CustomerLookup)
        Me.DetailsGroup.Controls.Add(Me.ResetButton)
        Me.DetailsGroup.Controls.Add(Me.SupplierLookup)
        Me.DetailsGroup.Controls.Add(Me.ExportButton)
        Me.DetailsGroup.Controls.Add(Me.ProductLookup)
        Me.DetailsGroup.Controls.Add(Me.PrintButton)
        Me.DetailsGroup.Controls.Add(Me.TitleLabel)
        Me.DetailsGroup.Controls.Add(Me.NoteLabel)
        Me.DetailsGroup.Controls.Add(Me.TimeLabel)
        Me.DetailsGroup.Controls.Add(Me.CategoryLookup)
        Me.DetailsGroup.Controls.Add(Me.DateLabel)
        Me.DetailsGroup.Controls.Add(Me.SearchButton)
        Me.DetailsGroup.Controls.Add(Me.StatusLookup)
        Me.DetailsGroup.Controls.Add(Me.RegionLookup)
        Me.DetailsGroup.Controls.Add(Me.SupplierLabel)
        Me.DetailsGroup.Controls.Add(Me.RegionLabel)
        Me.DetailsGroup.Location = New System.Drawing.Point(485, 3)
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.DetailsGroup.Size = New System.Drawing.Size(435, 182)
        Me.DetailsGroup.TabIndex = 326
        Me.DetailsGroup.Text = ""
        '
        'CloseButton
        '
        Me.CloseButton.Image = CType(resources.GetObject("CloseButton.Image"), System.Drawing.Image)
        Me.CloseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CloseButton.Location = New System.Drawing.Point(405, 154)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(25, 20)
        Me.CloseButton.TabIndex = 325
        Me.CloseButton.TabStop = False
        Me.CloseButton.Text = ""
        Me.CloseButton.ToolTip = ""
        '
        'HelpButton
        '
        Me.HelpButton.Image = CType(resources.GetObject("HelpButton.Image"), System.Drawing.Image)
        Me.HelpButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.HelpButton.Location = New System.Drawing.Point(405, 128)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(25, 20)
        Me.HelpButton.TabIndex = 324
        Me.HelpButton.TabStop = False
        Me.HelpButton.Text = ""
        '
        'ApplyButton
        '
        Me.ApplyButton.Image = CType(resources.GetObject("ApplyButton.Image"), System.Drawing.Image)
        Me.ApplyButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ApplyButton.Location = New System.Drawing.Point(405, 50)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(25, 20)
        Me.ApplyButton.TabIndex = 323
        Me.ApplyButton.TabStop = False
        Me.ApplyButton.Text = ""
        '
        'RefreshButton
        '
        Me.RefreshButton.Image = CType(resources.GetObject("RefreshButton.Image"), System.Drawing.Image)
        Me.RefreshButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.RefreshButton.Location = New System.Drawing.Point(405, 24)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(25, 20)
        Me.RefreshButton.TabIndex = 322
        Me.RefreshButton.TabStop = False
        Me.RefreshButton.Text = ""
        Me.RefreshButton.ToolTip = ""
        '
        'DetailTabs
        '
        Me.DetailTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailTabs.Location = New System.Drawing.Point(0, 24)
        Me.DetailTabs.Name = "DetailTabs"
        Me.DetailTabs.SelectedTabPage = Me.GeneralTab
        Me.DetailTabs.Size = New System.Drawing.Size(1060, 517)
        Me.DetailTabs.TabIndex = 331
        Me.DetailTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GeneralTab})
        '
        'GeneralTab
        '
        Me.GeneralTab.Controls.Add(Me.MainGrid)
        Me.GeneralTab.Controls.Add(Me.MainGroup)
        Me.GeneralTab.Controls.Add(Me.DetailsGroup)
        Me.GeneralTab.Image = CType(resources.GetObject("GeneralTab.Image"), System.Drawing.Image)
        Me.GeneralTab.Name = "GeneralTab"
        Me.GeneralTab.Size = New System.Drawing.Size(1054, 486)
        Me.GeneralTab.Text = "كارت المريض"
        '
        'MainGrid
        '
        Me.MainGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.MainGrid.Location = New System.Drawing.Point(3, 191)
        Me.MainGrid.MainView = Me.MainGridView
        Me.MainGrid.Name = "MainGrid"
        Me.MainGrid.Size = New System.Drawing.Size(1048, 292)
        Me.MainGrid.TabIndex = 327
        Me.MainGrid.UseEmbeddedNavigator = True
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.MainGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainGridView.ColumnPanelRowHeight = 65
        Me.MainGridView.GridControl = Me.MainGrid
        Me.MainGridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.MainGridView.Name = "MainGridView"
        Me.MainGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainGridView.OptionsSelection.MultiSelect = True
        Me.MainGridView.OptionsView.ColumnAutoWidth = False
        Me.MainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.MainGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowGroupPanel = False
        '
        'AppointmentEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1060, 568)
        Me.Controls.Add(Me.DetailTabs)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "AppointmentEditForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "كارت المريض"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeriodLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnerLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.DetailTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailTabs.ResumeLayout(False)
        Me.GeneralTab.ResumeLayout(False)
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
