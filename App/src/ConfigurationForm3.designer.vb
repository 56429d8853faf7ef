Partial Public NotInheritable Class ConfigurationForm3
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ToolbarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents FirstBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents SecondBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ThirdBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FourthBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FifthBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckEditRepository As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ColumnCheckRepository As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents StatusLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents InfoLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PathCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FileCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SheetLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TertiaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents QuaternaryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RangeStartEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RangeSeparatorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RangeEndEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NoteTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GroupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ModeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ModeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PageTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FirstTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents RefreshBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ActiveCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptionsLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OptionsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FilterToggle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FilterOptionCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FilterSourceLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FilterSourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ItemsGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ThirdTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ThirdGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ThirdCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdToggle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchTextLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SearchOptionCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SearchGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OwnerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondOwnerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents StatusLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RemoveItemButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LockCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CodeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilePathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AttachmentsCheck As DevExpress.XtraEditors.CheckEdit
    ' No piece holds the designer's layout of this form: these are the controls its code uses, in
    ' one scrolling panel under the tool bar, the bar items that start its record jobs, and a
    ' button for each of its other jobs (ControlLayout).
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.FirstBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ThirdBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FourthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FifthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PathTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PrimaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TertiaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.QuaternaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FirstCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.NoteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UnitLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ModeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.OptionsLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FilterCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.FilterToggle = New DevExpress.XtraEditors.CheckEdit()
        Me.FilterOptionCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.FilterLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FilterSourceLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ItemSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ThirdCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdToggle = New DevExpress.XtraEditors.CheckEdit()
        Me.SearchTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SearchCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.SearchOptionCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.SearchGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ActiveCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me._textFilterLimit = New DevExpress.XtraEditors.TextEdit()
        Me._comboSort = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._checkSortDescending = New DevExpress.XtraEditors.CheckEdit()
        Me._spinCount = New DevExpress.XtraEditors.SpinEdit()
        Me._lookUpLanguage = New DevExpress.XtraEditors.LookUpEdit()
        Me._checkNotify = New DevExpress.XtraEditors.CheckEdit()
        Me._lookUpTheme = New DevExpress.XtraEditors.LookUpEdit()
        Me._checkOptionOne = New DevExpress.XtraEditors.CheckEdit()
        Me._checkOptionTwo = New DevExpress.XtraEditors.CheckEdit()
        Me._checkOptionThree = New DevExpress.XtraEditors.CheckEdit()
        Me._lookUpFormat = New DevExpress.XtraEditors.LookUpEdit()
        Me._checkOptionFour = New DevExpress.XtraEditors.CheckEdit()
        Me._checkOptionFive = New DevExpress.XtraEditors.CheckEdit()
        Me._checkOptionSix = New DevExpress.XtraEditors.CheckEdit()
        Me._checkOptionSeven = New DevExpress.XtraEditors.CheckEdit()
        Me._checkOptionEight = New DevExpress.XtraEditors.CheckEdit()
        Me._checkOptionNine = New DevExpress.XtraEditors.CheckEdit()
        Me._checkOptionTen = New DevExpress.XtraEditors.CheckEdit()
        Me._textHost = New DevExpress.XtraEditors.TextEdit()
        Me._textPort = New DevExpress.XtraEditors.TextEdit()
        Me._textUser = New DevExpress.XtraEditors.TextEdit()
        Me._textPassword = New DevExpress.XtraEditors.TextEdit()
        Me._textDatabase = New DevExpress.XtraEditors.TextEdit()
        Me._textTimeout = New DevExpress.XtraEditors.TextEdit()
        Me._textRetryCount = New DevExpress.XtraEditors.TextEdit()
        Me._comboFormat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._comboEncoding = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._comboUnit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._comboMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._comboTimeZone = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._comboCurrency = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._comboSeverity = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._textSubject = New DevExpress.XtraEditors.TextEdit()
        Me._textTemplate = New DevExpress.XtraEditors.TextEdit()
        Me._textEmail = New DevExpress.XtraEditors.TextEdit()
        Me._textSender = New DevExpress.XtraEditors.TextEdit()
        Me._textReplyTo = New DevExpress.XtraEditors.TextEdit()
        Me._textServer = New DevExpress.XtraEditors.TextEdit()
        Me._textAlias = New DevExpress.XtraEditors.TextEdit()
        Me._textLocation = New DevExpress.XtraEditors.TextEdit()
        Me._textComment = New DevExpress.XtraEditors.TextEdit()
        Me._textUrl = New DevExpress.XtraEditors.TextEdit()
        Me._textKey = New DevExpress.XtraEditors.TextEdit()
        Me._textToken = New DevExpress.XtraEditors.TextEdit()
        Me._textSecret = New DevExpress.XtraEditors.TextEdit()
        Me._textRegion = New DevExpress.XtraEditors.TextEdit()
        Me._textCustom = New DevExpress.XtraEditors.TextEdit()
        Me._groupFilterOptions = New DevExpress.XtraEditors.GroupControl()
        Me.OwnerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondOwnerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.StatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RemoveItemButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me._commentEdit = New DevExpress.XtraEditors.TextEdit()
        Me._dateEdit = New DevExpress.XtraEditors.TextEdit()
        Me._sizeEdit = New DevExpress.XtraEditors.TextEdit()
        Me._pathEdit = New DevExpress.XtraEditors.TextEdit()
        Me._descriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me._codeEdit = New DevExpress.XtraEditors.TextEdit()
        Me._nameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LockCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EmailTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FilePathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AttachmentsCheck = New DevExpress.XtraEditors.CheckEdit()
        Dim layout As Control
        layout = PlaceControls(New DevExpress.XtraEditors.PanelControl(), Me.PathTextEdit, Me.PrimaryLookUp, Me.SecondaryLookUp, Me.TertiaryLookUp,
            Me.QuaternaryLookUp, Me.FirstCheckBox, Me.SecondCheckBox, Me.NoteTextEdit, Me.UnitLookUp, Me.GroupLookUp, Me.ModeLookUp, Me.OptionsLookUp,
            Me.FilterCheckBox, Me.FilterToggle, Me.FilterOptionCheckBox, Me.FilterLookUp, Me.FilterSourceLookUp, Me.ItemSearchLookUp, Me.ThirdCheckBox,
            Me.ThirdToggle, Me.SearchTextEdit, Me.SearchCheckBox, Me.SearchOptionCheckBox, Me.SearchGroup, Me.ActiveCheckBox, Me._textFilterLimit,
            Me._comboSort, Me._checkSortDescending, Me._spinCount, Me._lookUpLanguage, Me._checkNotify, Me._lookUpTheme, Me._checkOptionOne,
            Me._checkOptionTwo, Me._checkOptionThree, Me._lookUpFormat, Me._checkOptionFour, Me._checkOptionFive, Me._checkOptionSix, Me._checkOptionSeven,
            Me._checkOptionEight, Me._checkOptionNine, Me._checkOptionTen, Me._textHost, Me._textPort, Me._textUser, Me._textPassword, Me._textDatabase,
            Me._textTimeout, Me._textRetryCount, Me._comboFormat, Me._comboEncoding, Me._comboUnit, Me._comboMode, Me._comboTimeZone, Me._comboCurrency,
            Me._comboSeverity, Me._textSubject, Me._textTemplate, Me._textEmail, Me._textSender, Me._textReplyTo, Me._textServer, Me._textAlias,
            Me._textLocation, Me._textComment, Me._textUrl, Me._textKey, Me._textToken, Me._textSecret, Me._textRegion, Me._textCustom, Me._groupFilterOptions,
            Me.OwnerLookUp, Me.SecondOwnerLookUp, Me.StatusLookUp, Me.RemoveItemButton, Me.RefreshButton, Me.ExportButton, Me.ImportButton, Me._commentEdit,
            Me._dateEdit, Me._sizeEdit, Me._pathEdit, Me._descriptionEdit, Me._codeEdit, Me._nameEdit, Me.LockCheck, Me.CodeTextEdit, Me.EmailTextEdit,
            Me.FilePathEdit, Me.AttachmentsCheck, JobButton(AddressOf TrimFirstEditorText), JobButton(AddressOf HideFirstGridColumn),
            JobButton(AddressOf ChooseFileDialog), JobButton(AddressOf ToggleOptionA), JobButton(AddressOf ToggleOptionB),
            JobButton(AddressOf ApplyOptionState), JobButton(AddressOf TrimNameText), JobButton(AddressOf TrimCodeText), JobButton(AddressOf TrimAddressText),
            JobButton(AddressOf TrimPhoneText), JobButton(AddressOf TrimEmailText), JobButton(AddressOf TrimCityText), JobButton(AddressOf TrimZipText),
            JobButton(AddressOf ShowAboutMessage), JobButton(AddressOf DeleteSelectedRecord), JobButton(AddressOf ClearNameText),
            JobButton(AddressOf ClearCodeText), JobButton(AddressOf ClearAddressText), JobButton(AddressOf ClearPhoneText),
            JobButton(AddressOf ClearEmailText), JobButton(AddressOf ClearCityText), JobButton(AddressOf OpenPreviewWindow),
            JobButton(AddressOf ShowFirstReport), JobButton(AddressOf ShowSecondReport), JobButton(AddressOf OpenEditorLink),
            JobButton(AddressOf ClearLastEditorText), JobButton(AddressOf OpenPickerForm), JobButton(AddressOf OpenSecondPickerForm))
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(layout)
        AddHandler Me.SecondBarButton.ItemClick, AddressOf SaveRecord
        AddHandler Me.FirstBarButton.ItemClick, AddressOf LocateFirstRow
        AddHandler Me.ThirdBarButton.ItemClick, AddressOf LocateSecondRow
        AddHandler Me.FourthBarButton.ItemClick, AddressOf LocateThirdRow
        AddHandler Me.FifthBarButton.ItemClick, AddressOf LocateFourthRow
        AddHandler Me.ExportBarButton.ItemClick, AddressOf OpenDetailForm
        AddHandler Me.RefreshBarButton.ItemClick, AddressOf OpenNewItemForm
        AddHandler Me.CloseBarButton.ItemClick, AddressOf CloseForm
        Me.ToolbarManager.Bars.Add(Me.MainBar)
        Me.MainBar.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {Me.SecondBarButton, Me.FirstBarButton, Me.ThirdBarButton, Me.FourthBarButton,
            Me.FifthBarButton, Me.ExportBarButton, Me.RefreshBarButton, Me.CloseBarButton})
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolbarManager.DockControls.Add(Me.TopDock)
        Me.Controls.Add(Me.TopDock)
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolbarManager.DockControls.Add(Me.BottomDock)
        Me.Controls.Add(Me.BottomDock)
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolbarManager.DockControls.Add(Me.LeftDock)
        Me.Controls.Add(Me.LeftDock)
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.ToolbarManager.DockControls.Add(Me.RightDock)
        Me.Controls.Add(Me.RightDock)
        Me.ToolbarManager.Form = Me
        Me.ClientSize = New System.Drawing.Size(1005, 570)
    End Sub
End Class
