Partial Class EntryEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntryEditForm5))
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.TopBar = New DevExpress.XtraBars.Bar()
        Me.ProgressCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.BottomBar = New DevExpress.XtraBars.Bar()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.SecondaryDock = New DevExpress.XtraBars.BarDockControl()
        Me.TertiaryDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.NewItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MoreMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ActiveLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TimeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartTimeEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.SecondDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FirstTimeEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.FirstDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.NameCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.CommentMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.CategoryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.CategoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UnitLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.UnitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CurrencyLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.CurrencyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CustomerLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ItemsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.RegionGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ProductLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ProductGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ProductLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.AssigneeLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.AssigneeGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DetailHost = New DevExpress.XtraEditors.LabelControl()
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClearControl = New DevExpress.XtraEditors.LabelControl()
        Me.TypeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.DetailsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.LinesGrid = New DevExpress.XtraGrid.GridControl()
        Me.LinesGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ReferenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReferenceTimeEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.ReferenceDateEdit = New DevExpress.XtraEditors.DateEdit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommentMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrencyLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AssigneeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AssigneeGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.DetailsTab.SuspendLayout()
        CType(Me.LinesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinesGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.ActiveCheck)
        Me.MainGroup.Controls.Add(Me.ActiveLabel)
        Me.MainGroup.Controls.Add(Me.TimeLabel)
        Me.MainGroup.Controls.Add(Me.StartTimeEdit)
        Me.MainGroup.Controls.Add(Me.SecondDateEdit)
        Me.MainGroup.Controls.Add(Me.FirstTimeEdit)
        Me.MainGroup.Controls.Add(Me.FirstDateEdit)
        Me.MainGroup.Controls.Add(Me.NoteLabel)
        Me.MainGroup.Controls.Add(Me.TotalLabel)
        Me.MainGroup.Controls.Add(Me.NameTextBox)
        Me.MainGroup.Controls.Add(Me.NameCaptionLabel)
        Me.MainGroup.Controls.Add(Me.CodeTextBox)
        Me.MainGroup.Controls.Add(Me.CommentMemo)
        Me.MainGroup.Controls.Add(Me.CategoryLookup)
        Me.MainGroup.Controls.Add(Me.CategoryLabel)
        Me.MainGroup.Controls.Add(Me.UnitLookup)
        Me.MainGroup.Controls.Add(Me.UnitLabel)
        Me.MainGroup.Controls.Add(Me.CurrencyLookup)
        Me.MainGroup.Controls.Add(Me.CurrencyLabel)
        Me.MainGroup.Location = New System.Drawing.Point(3, 3)
        Me.MainGroup.Name = "AparamGroupBox"
        Me.MainGroup.Size = New System.Drawing.Size(476, 207)
        Me.MainGroup.TabIndex = 0
        Me.MainGroup.Text = "פרמטרים לעובד"
        '
        'ActiveCheck
        '
        Me.ActiveCheck.Location = New System.Drawing.Point(83, 77)
        Me.ActiveCheck.MenuManager = Me.ToolbarManager
        Me.ActiveCheck.Name = "VisibleLangCheckEdit"
        Me.ActiveCheck.Properties.Caption = "הצג שפות מתורגמנות"
        Me.ActiveCheck.Size = New System.Drawing.Size(79, 19)
        Me.ActiveCheck.TabIndex = 331
        '
        'ToolbarManager
        '
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.TopBar, Me.BottomBar})
        Me.ToolbarManager.DockControls.Add(Me.TopDock)
        Me.ToolbarManager.DockControls.Add(Me.SecondaryDock)
        Me.ToolbarManager.DockControls.Add(Me.TertiaryDock)
        Me.ToolbarManager.DockControls.Add(Me.BottomDock)
        Me.ToolbarManager.Form = Me
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveItem, Me.NewItemButton, Me.MoreMenu, Me.ProgressCheckItem})
        Me.ToolbarManager.MainMenu = Me.TopBar
        Me.ToolbarManager.MaxItemId = 13
        Me.ToolbarManager.StatusBar = Me.BottomBar
        '
        'TopBar
        '
        Me.TopBar.BarName = "Main menu"
        Me.TopBar.DockCol = 0
        Me.TopBar.DockRow = 0
        Me.TopBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.TopBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ProgressCheckItem)})
        Me.TopBar.OptionsBar.MultiLine = True
        Me.TopBar.OptionsBar.UseWholeRow = True
        Me.TopBar.Text = "Main menu"
        '
        'ProgressCheckItem
        '
        Me.ProgressCheckItem.Caption = "מעדכן תורות..."
        Me.ProgressCheckItem.Glyph = ImageResources.GetBitmap095()
        Me.ProgressCheckItem.Id = 11
        Me.ProgressCheckItem.Name = "STARTbcheckSH"
        Me.ProgressCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BottomBar
        '
        Me.BottomBar.BarName = "Status bar"
        Me.BottomBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BottomBar.DockCol = 0
        Me.BottomBar.DockRow = 0
        Me.BottomBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BottomBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem)})
        Me.BottomBar.OptionsBar.AllowQuickCustomization = False
        Me.BottomBar.OptionsBar.DrawDragBorder = False
        Me.BottomBar.OptionsBar.UseWholeRow = True
        Me.BottomBar.Text = "Status bar"
        '
        'SaveItem
        '
        Me.SaveItem.Caption = TranslationModule.Translate("הזזת תאריך")
        Me.SaveItem.Glyph = CType(resources.GetObject("EmptyTourBarbtn.Glyph"), System.Drawing.Image)
        Me.SaveItem.Id = 0
        Me.SaveItem.Name = "EmptyTourBarbtn"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(931, 24)
        '
        'SecondaryDock
        '
        Me.SecondaryDock.CausesValidation = False
        Me.SecondaryDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SecondaryDock.Location = New System.Drawing.Point(0, 541)
        Me.SecondaryDock.Size = New System.Drawing.Size(931, 27)
        '
        'TertiaryDock
        '
        Me.TertiaryDock.CausesValidation = False
        Me.TertiaryDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.TertiaryDock.Location = New System.Drawing.Point(0, 24)
        Me.TertiaryDock.Size = New System.Drawing.Size(0, 517)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.BottomDock.Location = New System.Drawing.Point(931, 24)
        Me.BottomDock.Size = New System.Drawing.Size(0, 517)
        '
        'NewItemButton
        '
        Me.NewItemButton.Caption = "חזור למסך הקודם"
        Me.NewItemButton.Glyph = ImageResources.BitmapResource024()
        Me.NewItemButton.Id = 7
        Me.NewItemButton.Name = "backBarbtn"
        Me.NewItemButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MoreMenu
        '
        Me.MoreMenu.Caption = "רשימת פעולות"
        Me.MoreMenu.Glyph = ImageResources.GetBitmap1214()
        Me.MoreMenu.Id = 8
        Me.MoreMenu.Name = "PopupMenu1"
        Me.MoreMenu.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ActiveLabel
        '
        Me.ActiveLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ActiveLabel.Location = New System.Drawing.Point(12, 53)
        Me.ActiveLabel.Name = "DateLabelControl"
        Me.ActiveLabel.Size = New System.Drawing.Size(24, 13)
        Me.ActiveLabel.TabIndex = 118
        Me.ActiveLabel.Text = "מתאריך"
        '
        'TimeLabel
        '
        Me.TimeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TimeLabel.Location = New System.Drawing.Point(12, 27)
        Me.TimeLabel.Name = "HoursLabelControl"
        Me.TimeLabel.Size = New System.Drawing.Size(37, 13)
        Me.TimeLabel.TabIndex = 117
        Me.TimeLabel.Text = "החלפה"
        '
        'StartTimeEdit
        '
        Me.StartTimeEdit.EditValue = New Date(2012, 7, 24, 0, 0, 0, 0)
        Me.StartTimeEdit.Location = New System.Drawing.Point(176, 50)
        Me.StartTimeEdit.Name = "ToDatetime"
        Me.StartTimeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.StartTimeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartTimeEdit.Properties.Mask.EditMask = "HH:mm"
        Me.StartTimeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartTimeEdit.Size = New System.Drawing.Size(66, 20)
        Me.StartTimeEdit.TabIndex = 116
        '
        'SecondDateEdit
        '
        Me.SecondDateEdit.EditValue = Nothing
        Me.SecondDateEdit.Location = New System.Drawing.Point(85, 50)
        Me.SecondDateEdit.MenuManager = Me.ToolbarManager
        Me.SecondDateEdit.Name = "FromDatetime"
        Me.SecondDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SecondDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.SecondDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.SecondDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.SecondDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.SecondDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.SecondDateEdit.Properties.ShowWeekNumbers = True
        Me.SecondDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SecondDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.SecondDateEdit.TabIndex = 115
        '
        'FirstTimeEdit
        '
        Me.FirstTimeEdit.EditValue = New Date(2012, 7, 24, 0, 0, 0, 0)
        Me.FirstTimeEdit.Location = New System.Drawing.Point(176, 24)
        Me.FirstTimeEdit.Name = "FromTime"
        Me.FirstTimeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.FirstTimeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FirstTimeEdit.Properties.Mask.EditMask = "HH:mm"
        Me.FirstTimeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FirstTimeEdit.Size = New System.Drawing.Size(66, 20)
        Me.FirstTimeEdit.TabIndex = 114
        '
        'FirstDateEdit
        '
        Me.FirstDateEdit.EditValue = Nothing
        Me.FirstDateEdit.Location = New System.Drawing.Point(85, 24)
        Me.FirstDateEdit.MenuManager = Me.ToolbarManager
        Me.FirstDateEdit.Name = "BarDateItem"
        Me.FirstDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FirstDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.FirstDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FirstDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.FirstDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FirstDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.FirstDateEdit.Properties.ShowWeekNumbers = True
        Me.FirstDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FirstDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.FirstDateEdit.TabIndex = 113
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.NoteLabel.Location = New System.Drawing.Point(11, 156)
        Me.NoteLabel.Name = "MisparYechudiEdit"
        Me.NoteLabel.Size = New System.Drawing.Size(52, 13)
        Me.NoteLabel.TabIndex = 112
        Me.NoteLabel.Text = "הערות"
        '
        'TotalLabel
        '
        Me.TotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TotalLabel.Location = New System.Drawing.Point(11, 131)
        Me.TotalLabel.Name = "NosefTextBoxZehut"
        Me.TotalLabel.Size = New System.Drawing.Size(38, 13)
        Me.TotalLabel.TabIndex = 111
        Me.TotalLabel.Text = "נוסף ע''י"
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(85, 128)
        Me.NameTextBox.MenuManager = Me.ToolbarManager
        Me.NameTextBox.Name = "ZehutTextEditEmp"
        Me.NameTextBox.Properties.MaxLength = 50
        Me.NameTextBox.Size = New System.Drawing.Size(380, 20)
        Me.NameTextBox.TabIndex = 110
        '
        'NameCaptionLabel
        '
        Me.NameCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.NameCaptionLabel.Location = New System.Drawing.Point(11, 105)
        Me.NameCaptionLabel.Name = "SugEsek"
        Me.NameCaptionLabel.Size = New System.Drawing.Size(25, 13)
        Me.NameCaptionLabel.TabIndex = 109
        Me.NameCaptionLabel.Text = "מהות"
        '
        'CodeTextBox
        '
        Me.CodeTextBox.Location = New System.Drawing.Point(85, 102)
        Me.CodeTextBox.MenuManager = Me.ToolbarManager
        Me.CodeTextBox.Name = "AshraTour"
        Me.CodeTextBox.Properties.MaxLength = 250
        Me.CodeTextBox.Size = New System.Drawing.Size(380, 20)
        Me.CodeTextBox.TabIndex = 108
        '
        'CommentMemo
        '
        Me.CommentMemo.Location = New System.Drawing.Point(85, 154)
        Me.CommentMemo.MenuManager = Me.ToolbarManager
        Me.CommentMemo.Name = "TourNameTextBox"
        Me.CommentMemo.Size = New System.Drawing.Size(380, 46)
        Me.CommentMemo.TabIndex = 107
        '
        'CategoryLookup
        '
        Me.CategoryLookup.Location = New System.Drawing.Point(322, 76)
        Me.CategoryLookup.MenuManager = Me.ToolbarManager
        Me.CategoryLookup.Name = "KodOvedLookUpEdit"
        Me.CategoryLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CategoryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookup.Properties.MaxLength = 12
        Me.CategoryLookup.Properties.NullText = String.Empty
        Me.CategoryLookup.Size = New System.Drawing.Size(143, 20)
        Me.CategoryLookup.TabIndex = 106
        '
        'CategoryLabel
        '
        Me.CategoryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CategoryLabel.Location = New System.Drawing.Point(249, 79)
        Me.CategoryLabel.Name = "kindofWorkLable"
        Me.CategoryLabel.Size = New System.Drawing.Size(30, 13)
        Me.CategoryLabel.TabIndex = 105
        Me.CategoryLabel.Text = "כוונן"
        '
        'UnitLookup
        '
        Me.UnitLookup.Location = New System.Drawing.Point(322, 50)
        Me.UnitLookup.MenuManager = Me.ToolbarManager
        Me.UnitLookup.Name = "OvedLookUpEdit"
        Me.UnitLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.UnitLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UnitLookup.Properties.MaxLength = 12
        Me.UnitLookup.Properties.NullText = String.Empty
        Me.UnitLookup.Size = New System.Drawing.Size(143, 20)
        Me.UnitLookup.TabIndex = 104
        '
        'UnitLabel
        '
        Me.UnitLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.UnitLabel.Location = New System.Drawing.Point(249, 53)
        Me.UnitLabel.Name = "PositionLabelControl1"
        Me.UnitLabel.Size = New System.Drawing.Size(52, 13)
        Me.UnitLabel.TabIndex = 103
        Me.UnitLabel.Text = "קוד עובד"
        '
        'CurrencyLookup
        '
        Me.CurrencyLookup.Location = New System.Drawing.Point(322, 24)
        Me.CurrencyLookup.MenuManager = Me.ToolbarManager
        Me.CurrencyLookup.Name = "MisparMachsanLookupEditBarze7"
        Me.CurrencyLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CurrencyLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CurrencyLookup.Properties.MaxLength = 12
        Me.CurrencyLookup.Properties.NullText = String.Empty
        Me.CurrencyLookup.Size = New System.Drawing.Size(143, 20)
        Me.CurrencyLookup.TabIndex = 102
        '
        'CurrencyLabel
        '
        Me.CurrencyLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CurrencyLabel.Location = New System.Drawing.Point(249, 27)
        Me.CurrencyLabel.Name = "LabelControl1"
        Me.CurrencyLabel.Size = New System.Drawing.Size(35, 13)
        Me.CurrencyLabel.TabIndex = 101
        Me.CurrencyLabel.Text = ""
        '
        'CustomerLookup
        '
        Me.CustomerLookup.EditValue = String.Empty
        Me.CustomerLookup.Location = New System.Drawing.Point(128, 24)
        Me.CustomerLookup.Name = "KodLookUpEditBarze7"
        Me.CustomerLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CustomerLookup.Properties.NullText = String.Empty
        Me.CustomerLookup.Properties.View = Me.ItemsGridView
        Me.CustomerLookup.Size = New System.Drawing.Size(248, 20)
        Me.CustomerLookup.TabIndex = 86
        '
        'ItemsGridView
        '
        Me.ItemsGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.ItemsGridView.Name = "Lookup_Misparim_BarzelView"
        Me.ItemsGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ItemsGridView.OptionsView.ShowGroupPanel = False
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLabel.Location = New System.Drawing.Point(9, 27)
        Me.TitleLabel.Name = "LabelControl2"
        Me.TitleLabel.Size = New System.Drawing.Size(40, 13)
        Me.TitleLabel.TabIndex = 85
        Me.TitleLabel.Text = "משמרת"
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.StatusLabel.Location = New System.Drawing.Point(9, 53)
        Me.StatusLabel.Name = "CodLabelControl"
        Me.StatusLabel.Size = New System.Drawing.Size(107, 13)
        Me.StatusLabel.TabIndex = 94
        Me.StatusLabel.Text = "קוד ברז שעת התחלה"
        '
        'DetailLabel
        '
        Me.DetailLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.DetailLabel.Location = New System.Drawing.Point(9, 157)
        Me.DetailLabel.Name = "KodSnifBarze7"
        Me.DetailLabel.Size = New System.Drawing.Size(99, 13)
        Me.DetailLabel.TabIndex = 92
        Me.DetailLabel.Text = "קוד ברז נקודת התחלה"
        '
        'RegionLookup
        '
        Me.RegionLookup.Location = New System.Drawing.Point(128, 50)
        Me.RegionLookup.MenuManager = Me.ToolbarManager
        Me.RegionLookup.Name = "OvedSlookupedit"
        Me.RegionLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionLookup.Properties.NullText = String.Empty
        Me.RegionLookup.Properties.ValidateOnEnterKey = True
        Me.RegionLookup.Properties.View = Me.RegionGridView
        Me.RegionLookup.Size = New System.Drawing.Size(248, 20)
        Me.RegionLookup.TabIndex = 93
        '
        'RegionGridView
        '
        Me.RegionGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RegionGridView.Name = ""
        Me.RegionGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RegionGridView.OptionsView.ShowGroupPanel = False
        '
        'ProductLookup
        '
        Me.ProductLookup.Location = New System.Drawing.Point(128, 154)
        Me.ProductLookup.MenuManager = Me.ToolbarManager
        Me.ProductLookup.Name = "ZehutEditEmp_S"
        Me.ProductLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductLookup.Properties.NullText = String.Empty
        Me.ProductLookup.Properties.ValidateOnEnterKey = True
        Me.ProductLookup.Properties.View = Me.ProductGridView
        Me.ProductLookup.Size = New System.Drawing.Size(248, 20)
        Me.ProductLookup.TabIndex = 91
        '
        'ProductGridView
        '
        Me.ProductGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.ProductGridView.Name = "SearchLookUpEdit1View"
        Me.ProductGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ProductGridView.OptionsView.ShowGroupPanel = False
        '
        'ProductLabel
        '
        Me.ProductLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ProductLabel.Location = New System.Drawing.Point(9, 79)
        Me.ProductLabel.Name = "LabelControl8"
        Me.ProductLabel.Size = New System.Drawing.Size(57, 13)
        Me.ProductLabel.TabIndex = 99
        Me.ProductLabel.Text = "ת.ז העובד"
        '
        'StatusLookup
        '
        Me.StatusLookup.Location = New System.Drawing.Point(128, 76)
        Me.StatusLookup.MenuManager = Me.ToolbarManager
        Me.StatusLookup.Name = "MisparYechudiLabelControl"
        Me.StatusLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StatusLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusLookup.Properties.MaxLength = 12
        Me.StatusLookup.Properties.NullText = String.Empty
        Me.StatusLookup.Size = New System.Drawing.Size(248, 20)
        Me.StatusLookup.TabIndex = 100
        '
        'AssigneeLookup
        '
        Me.AssigneeLookup.EditValue = String.Empty
        Me.AssigneeLookup.Location = New System.Drawing.Point(128, 128)
        Me.AssigneeLookup.Name = "SugEsekLabelControl"
        Me.AssigneeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AssigneeLookup.Properties.NullText = String.Empty
        Me.AssigneeLookup.Properties.View = Me.AssigneeGridView
        Me.AssigneeLookup.Size = New System.Drawing.Size(248, 20)
        Me.AssigneeLookup.TabIndex = 106
        '
        'AssigneeGridView
        '
        Me.AssigneeGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.AssigneeGridView.Name = ""
        Me.AssigneeGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.AssigneeGridView.OptionsView.ShowGroupPanel = False
        '
        'DetailHost
        '
        Me.DetailHost.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.DetailHost.Location = New System.Drawing.Point(9, 131)
        Me.DetailHost.Name = ""
        Me.DetailHost.Size = New System.Drawing.Size(64, 13)
        Me.DetailHost.TabIndex = 105
        Me.DetailHost.Text = TranslationModule.Translate("")
        '
        'SearchButton
        '
        Me.SearchButton.Image = CType(resources.GetObject("FilterTextEdit.Image"), System.Drawing.Image)
        Me.SearchButton.Location = New System.Drawing.Point(377, 24)
        Me.SearchButton.Name = "FilterTextEdit"
        Me.SearchButton.Size = New System.Drawing.Size(26, 20)
        Me.SearchButton.TabIndex = 307
        Me.SearchButton.TabStop = False
        Me.SearchButton.ToolTip = "עדכון"
        '
        'ClearControl
        '
        Me.ClearControl.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ClearControl.Location = New System.Drawing.Point(9, 105)
        Me.ClearControl.Name = "LabelControl5"
        Me.ClearControl.Size = New System.Drawing.Size(26, 13)
        Me.ClearControl.TabIndex = 312
        Me.ClearControl.Text = "אשרה"
        '
        'TypeLookup
        '
        Me.TypeLookup.Location = New System.Drawing.Point(128, 102)
        Me.TypeLookup.MenuManager = Me.ToolbarManager
        Me.TypeLookup.Name = "MisparMachsanLookupEditBarze5"
        Me.TypeLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TypeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeLookup.Properties.MaxLength = 12
        Me.TypeLookup.Properties.NullText = String.Empty
        Me.TypeLookup.Size = New System.Drawing.Size(248, 20)
        Me.TypeLookup.TabIndex = 313
        '
        'PrintButton
        '
        Me.PrintButton.Image = CType(resources.GetObject("Search_Bar5.Image"), System.Drawing.Image)
        Me.PrintButton.Location = New System.Drawing.Point(377, 50)
        Me.PrintButton.Name = "Search_Bar5"
        Me.PrintButton.Size = New System.Drawing.Size(26, 20)
        Me.PrintButton.TabIndex = 318
        Me.PrintButton.TabStop = False
        Me.PrintButton.ToolTip = "עדכון"
        '
        'ExportButton
        '
        Me.ExportButton.Image = CType(resources.GetObject("EditForm.Image"), System.Drawing.Image)
        Me.ExportButton.Location = New System.Drawing.Point(377, 128)
        Me.ExportButton.Name = "EditForm"
        Me.ExportButton.Size = New System.Drawing.Size(26, 20)
        Me.ExportButton.TabIndex = 320
        Me.ExportButton.TabStop = False
        Me.ExportButton.ToolTip = "סינון מיקום כולל הפסקה"
        '
        'ApplyButton
        '
        Me.ApplyButton.Image = CType(resources.GetObject("Clear_Click_Emp.Image"), System.Drawing.Image)
        Me.ApplyButton.Location = New System.Drawing.Point(377, 154)
        Me.ApplyButton.Name = "Clear_Click_Emp"
        Me.ApplyButton.Size = New System.Drawing.Size(26, 20)
        Me.ApplyButton.TabIndex = 321
        Me.ApplyButton.TabStop = False
        Me.ApplyButton.ToolTip = "ניקוי"
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.SaveButton)
        Me.FilterGroup.Controls.Add(Me.DeleteButton)
        Me.FilterGroup.Controls.Add(Me.RefreshButton)
        Me.FilterGroup.Controls.Add(Me.CloseButton)
        Me.FilterGroup.Controls.Add(Me.CustomerLookup)
        Me.FilterGroup.Controls.Add(Me.ApplyButton)
        Me.FilterGroup.Controls.Add(Me.ProductLookup)
        Me.FilterGroup.Controls.Add(Me.ExportButton)
        Me.FilterGroup.Controls.Add(Me.RegionLookup)
        Me.FilterGroup.Controls.Add(Me.PrintButton)
        Me.FilterGroup.Controls.Add(Me.TitleLabel)
        Me.FilterGroup.Controls.Add(Me.ClearControl)
        Me.FilterGroup.Controls.Add(Me.DetailLabel)
        Me.FilterGroup.Controls.Add(Me.TypeLookup)
        Me.FilterGroup.Controls.Add(Me.StatusLabel)
        Me.FilterGroup.Controls.Add(Me.SearchButton)
        Me.FilterGroup.Controls.Add(Me.StatusLookup)
        Me.FilterGroup.Controls.Add(Me.AssigneeLookup)
        Me.FilterGroup.Controls.Add(Me.ProductLabel)
        Me.FilterGroup.Controls.Add(Me.DetailHost)
        Me.FilterGroup.Location = New System.Drawing.Point(483, 28)
        Me.FilterGroup.Name = "AparamGroupBox2"
        Me.FilterGroup.Size = New System.Drawing.Size(435, 182)
        Me.FilterGroup.TabIndex = 326
        Me.FilterGroup.Text = "פרמטרים להצגה"
        '
        'SaveButton
        '
        Me.SaveButton.Image = CType(resources.GetObject("ToAshraTour.Image"), System.Drawing.Image)
        Me.SaveButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SaveButton.Location = New System.Drawing.Point(405, 154)
        Me.SaveButton.Name = "ToAshraTour"
        Me.SaveButton.Size = New System.Drawing.Size(25, 20)
        Me.SaveButton.TabIndex = 325
        Me.SaveButton.TabStop = False
        Me.SaveButton.Text = "אשרה"
        Me.SaveButton.ToolTip = "ימין - תורות מקושרות שעובר"
        '
        'DeleteButton
        '
        Me.DeleteButton.Image = CType(resources.GetObject("SearchForm.Image"), System.Drawing.Image)
        Me.DeleteButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.DeleteButton.Location = New System.Drawing.Point(405, 128)
        Me.DeleteButton.Name = "SearchForm"
        Me.DeleteButton.Size = New System.Drawing.Size(25, 20)
        Me.DeleteButton.TabIndex = 324
        Me.DeleteButton.TabStop = False
        Me.DeleteButton.Text = "סינון"
        '
        'RefreshButton
        '
        Me.RefreshButton.Image = CType(resources.GetObject("FromAshraTour.Image"), System.Drawing.Image)
        Me.RefreshButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.RefreshButton.Location = New System.Drawing.Point(405, 50)
        Me.RefreshButton.Name = "FromAshraTour"
        Me.RefreshButton.Size = New System.Drawing.Size(25, 20)
        Me.RefreshButton.TabIndex = 323
        Me.RefreshButton.TabStop = False
        Me.RefreshButton.Text = "הזזה"
        '
        'CloseButton
        '
        Me.CloseButton.Image = CType(resources.GetObject("FilterDateSimpleButton.Image"), System.Drawing.Image)
        Me.CloseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.CloseButton.Location = New System.Drawing.Point(405, 24)
        Me.CloseButton.Name = "FilterDateSimpleButton"
        Me.CloseButton.Size = New System.Drawing.Size(25, 20)
        Me.CloseButton.TabIndex = 322
        Me.CloseButton.TabStop = False
        Me.CloseButton.Text = "הזזה"
        Me.CloseButton.ToolTip = "שמאל - תורות מקושרות"
        '
        'MainTabs
        '
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 24)
        Me.MainTabs.Name = "XtraTabControl1"
        Me.MainTabs.SelectedTabPage = Me.DetailsTab
        Me.MainTabs.Size = New System.Drawing.Size(931, 517)
        Me.MainTabs.TabIndex = 331
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DetailsTab})
        '
        'DetailsTab
        '
        Me.DetailsTab.Controls.Add(Me.ReferenceLabel)
        Me.DetailsTab.Controls.Add(Me.ReferenceTimeEdit)
        Me.DetailsTab.Controls.Add(Me.ReferenceDateEdit)
        Me.DetailsTab.Controls.Add(Me.LinesGrid)
        Me.DetailsTab.Controls.Add(Me.MainGroup)
        Me.DetailsTab.Controls.Add(Me.FilterGroup)
        Me.DetailsTab.Image = CType(resources.GetObject("Tab1.Image"), System.Drawing.Image)
        Me.DetailsTab.Name = "Tab1"
        Me.DetailsTab.Size = New System.Drawing.Size(925, 486)
        Me.DetailsTab.Text = "תורות"
        '
        'LinesGrid
        '
        Me.LinesGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LinesGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.LinesGrid.Location = New System.Drawing.Point(3, 216)
        Me.LinesGrid.MainView = Me.LinesGridView
        Me.LinesGrid.Name = "EmployeeGridControl"
        Me.LinesGrid.Size = New System.Drawing.Size(919, 267)
        Me.LinesGrid.TabIndex = 327
        Me.LinesGrid.UseEmbeddedNavigator = True
        Me.LinesGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.LinesGridView})
        '
        'LinesGridView
        '
        Me.LinesGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LinesGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.LinesGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.LinesGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LinesGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LinesGridView.ColumnPanelRowHeight = 65
        Me.LinesGridView.GridControl = Me.LinesGrid
        Me.LinesGridView.Name = "EmployeeGridView1"
        Me.LinesGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.LinesGridView.OptionsSelection.MultiSelect = True
        Me.LinesGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.LinesGridView.OptionsView.EnableAppearanceOddRow = True
        Me.LinesGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.LinesGridView.OptionsView.RowAutoHeight = True
        Me.LinesGridView.OptionsView.ShowGroupPanel = False
        '
        'ReferenceLabel
        '
        Me.ReferenceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ReferenceLabel.Location = New System.Drawing.Point(492, 6)
        Me.ReferenceLabel.Name = "Label2"
        Me.ReferenceLabel.Size = New System.Drawing.Size(61, 13)
        Me.ReferenceLabel.TabIndex = 332
        Me.ReferenceLabel.Text = "שעת התחלה"
        '
        'ReferenceTimeEdit
        '
        Me.ReferenceTimeEdit.EditValue = New Date(2012, 7, 24, 0, 0, 0, 0)
        Me.ReferenceTimeEdit.Location = New System.Drawing.Point(656, 3)
        Me.ReferenceTimeEdit.Name = "FromTime2"
        Me.ReferenceTimeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.ReferenceTimeEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ReferenceTimeEdit.Properties.Mask.EditMask = "HH:mm"
        Me.ReferenceTimeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ReferenceTimeEdit.Size = New System.Drawing.Size(66, 20)
        Me.ReferenceTimeEdit.TabIndex = 331
        '
        'ReferenceDateEdit
        '
        Me.ReferenceDateEdit.EditValue = Nothing
        Me.ReferenceDateEdit.Location = New System.Drawing.Point(565, 3)
        Me.ReferenceDateEdit.MenuManager = Me.ToolbarManager
        Me.ReferenceDateEdit.Name = "ToDateTimeBarze5"
        Me.ReferenceDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ReferenceDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ReferenceDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.ReferenceDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ReferenceDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.ReferenceDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ReferenceDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.ReferenceDateEdit.Properties.ShowWeekNumbers = True
        Me.ReferenceDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ReferenceDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.ReferenceDateEdit.TabIndex = 330
        '
        'EntryEditForm5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(931, 568)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.TertiaryDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.SecondaryDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "EntryEditForm5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " תורות"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommentMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrencyLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AssigneeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AssigneeGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.DetailsTab.ResumeLayout(False)
        Me.DetailsTab.PerformLayout()
        CType(Me.LinesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinesGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private _components As System.ComponentModel.IContainer
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ActiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ToolbarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents TopBar As DevExpress.XtraBars.Bar
    Friend WithEvents ProgressCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BottomBar As DevExpress.XtraBars.Bar
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents SecondaryDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents TertiaryDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents NewItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MoreMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ActiveLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents SecondDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FirstTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents FirstDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CommentMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CategoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrencyLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CurrencyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ItemsGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RegionLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents RegionGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ProductGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents AssigneeLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents AssigneeGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DetailHost As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClearControl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TypeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents DetailsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LinesGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents LinesGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ReferenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReferenceTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents ReferenceDateEdit As DevExpress.XtraEditors.DateEdit

End Class
