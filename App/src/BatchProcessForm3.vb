' Builds a DevExpress form with four tab pages, a note memo docked at the top, a progress bar
' docked at the bottom and a report grid on the last page. Each page holds group boxes that pair
' lookup, check, text, spin and date editors with buttons bound to job routines. The constructor
' runs InitializeComponent before storing its context string, so the layout, the event wiring and
' the grid's context menu are in place first. InitializeComponent hooks editor change events to
' handlers that update captions, day counts, grid data or whether an option is enabled. Dispose
' releases the component container and then the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class BatchProcessForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Created at the start of InitializeComponent to own non-visual components; Dispose releases
    ''' it only when the form is disposed explicitly.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    Private _notesMemo As DevExpress.XtraEditors.MemoEdit
    Private _scheduleTabPage As DevExpress.XtraTab.XtraTabPage
    Private _schedulePanelGroup As DevExpress.XtraEditors.GroupControl
    Private _scheduleEnabledCheck As DevExpress.XtraEditors.CheckEdit
    Private _scheduleApplyButton As DevExpress.XtraEditors.SimpleButton
    Private _scheduleTargetLookup As DevExpress.XtraEditors.LookUpEdit
    Private _scheduleTargetLabel As DevExpress.XtraEditors.LabelControl
    Private _rangeGroup As DevExpress.XtraEditors.GroupControl
    Private _rangeResetButton As DevExpress.XtraEditors.SimpleButton
    Private _rangeStartLookup As DevExpress.XtraEditors.LookUpEdit
    Private _rangeStartLabel As DevExpress.XtraEditors.LabelControl
    Private _rangeApplyButton As DevExpress.XtraEditors.SimpleButton
    Private _rangeTabPage As DevExpress.XtraTab.XtraTabPage
    Private _reportTabPage As DevExpress.XtraTab.XtraTabPage
    Private _reportGroup As DevExpress.XtraEditors.GroupControl
    Private _reportPreviewButton As DevExpress.XtraEditors.SimpleButton
    Private _reportExportButton As DevExpress.XtraEditors.SimpleButton
    Private _reportFormatLookup As DevExpress.XtraEditors.LookUpEdit
    Private _reportFormatLabel As DevExpress.XtraEditors.LabelControl
    Private _reportFilterGroup As DevExpress.XtraEditors.GroupControl
    Private _reportFilterAddButton As DevExpress.XtraEditors.SimpleButton
    Private _reportFilterRemoveButton As DevExpress.XtraEditors.SimpleButton
    Private _reportFilterLookup As DevExpress.XtraEditors.LookUpEdit
    Private _reportFilterLabel As DevExpress.XtraEditors.LabelControl
    Private _reportSortGroup As DevExpress.XtraEditors.GroupControl
    Private _reportSortUpButton As DevExpress.XtraEditors.SimpleButton
    Private _reportSortDownButton As DevExpress.XtraEditors.SimpleButton
    Private _reportSortLookup As DevExpress.XtraEditors.LookUpEdit
    Private _reportSortLabel As DevExpress.XtraEditors.LabelControl
    Private _columnsGroup As DevExpress.XtraEditors.GroupControl
    Private _columnsSelectAllButton As DevExpress.XtraEditors.SimpleButton
    Private _columnsClearButton As DevExpress.XtraEditors.SimpleButton
    Private _columnsLookup As DevExpress.XtraEditors.LookUpEdit
    Private _columnsLabel As DevExpress.XtraEditors.LabelControl
    Private _cutoffGroup As DevExpress.XtraEditors.GroupControl
    Private _cutoffAddButton As DevExpress.XtraEditors.SimpleButton
    Private _cutoffRemoveButton As DevExpress.XtraEditors.SimpleButton
    Private _cutoffLookup As DevExpress.XtraEditors.LookUpEdit
    Private _cutoffLabel As DevExpress.XtraEditors.LabelControl
    Private _loadProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Private _summaryGroup As DevExpress.XtraEditors.GroupControl
    Private _summaryLookup As DevExpress.XtraEditors.LookUpEdit
    Private _summaryEnabledCheck As DevExpress.XtraEditors.CheckEdit
    Private _summaryLabel As DevExpress.XtraEditors.LabelControl
    Private _summaryRefreshButton As DevExpress.XtraEditors.SimpleButton
    Private _summaryTitleEdit As DevExpress.XtraEditors.TextEdit
    Private _summaryTitleLabel As DevExpress.XtraEditors.LabelControl
    Private _summaryVisibleCheck As DevExpress.XtraEditors.CheckEdit
    Private _detailGroup As DevExpress.XtraEditors.GroupControl
    Private _detailNameEdit As DevExpress.XtraEditors.TextEdit
    Private _detailNameLabel As DevExpress.XtraEditors.LabelControl
    Private _detailResetButton As DevExpress.XtraEditors.SimpleButton
    Private _detailCommentGroup As DevExpress.XtraEditors.GroupControl
    Private _detailCommentEdit As DevExpress.XtraEditors.TextEdit
    Private _detailCommentLabel As DevExpress.XtraEditors.LabelControl
    Private _detailSaveButton As DevExpress.XtraEditors.SimpleButton
    Private _detailWidthCaption As System.Windows.Forms.Label
    Private _detailWidthSpin As DevExpress.XtraEditors.SpinEdit
    Private _detailHeightCaption As System.Windows.Forms.Label
    Private _detailHeightSpin As DevExpress.XtraEditors.SpinEdit
    Private _marginGroup As DevExpress.XtraEditors.GroupControl
    Private _marginCaption As System.Windows.Forms.Label
    Private _marginTopEdit As DevExpress.XtraEditors.TextEdit
    Private _marginTopLabel As DevExpress.XtraEditors.LabelControl
    Private _marginLeftSpin As DevExpress.XtraEditors.SpinEdit
    Private _marginResetButton As DevExpress.XtraEditors.SimpleButton
    Private _optionsSpinOne As DevExpress.XtraEditors.SpinEdit
    Private _optionsNoteCaption As System.Windows.Forms.Label
    Private _optionsNoteEdit As DevExpress.XtraEditors.TextEdit
    Private _optionsNoteLabel As DevExpress.XtraEditors.LabelControl
    Private _optionsApplyButton As DevExpress.XtraEditors.SimpleButton
    Private _archiveTabPage As DevExpress.XtraTab.XtraTabPage
    Private _archiveGroup As DevExpress.XtraEditors.GroupControl

    ''' <summary>
    ''' Context string handed to the constructor and kept for the life of the form; it is assigned
    ''' only after InitializeComponent returns.
    ''' </summary>
    Private ContextName As String
    Private SelectedItems() As String
    Private _currentMessage As String
    Private _filterText As String
    Private LookupTable As DataTable

    ''' <summary>
    ''' Lays out the controls first and then keeps the caller's context string; a Nothing or empty
    ''' context is stored as given, because nothing here checks it.
    ''' </summary>
    Public Sub New(context As String)
        InitializeComponent()
        ' Comes after InitializeComponent, so ContextName is still Nothing while the controls are
        ' created and their handlers are wired.
        ContextName = context
    End Sub

    ''' <summary>
    ''' Marks the method as non-user code, so by default the debugger steps over it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call; on the finalizer path, managed
        ' components are left alone because they may already have been finalized. The Nothing
        ' check covers a form whose container was never created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Runs last, so the base form releases its child controls and window handle after the
        ' container's components are gone.
        MyBase.Dispose(disposing)
    End Sub

    ' No piece holds the designer's layout of this form: these are the controls its code uses, in
    ' group boxes on its tab pages, the log grid with its menu on the last page, and a button for
    ' each job (ControlLayout).
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.NoteMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.GeneralTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.AdvancedTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.SecurityTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.LoggingTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ServerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.AutoSaveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DatabaseLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RecipientLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.NotifyLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ScheduleLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ArchiveLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LogLevelLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ProgressLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ModeCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.EnabledCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TitleTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.RetrySpin = New DevExpress.XtraEditors.SpinEdit()
        Me.ValueTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.prd_grant2 = New DevExpress.XtraEditors.TextEdit()
        Me.UserTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.RatioEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TxtAmount_Debt = New DevExpress.XtraEditors.TextEdit()
        Me.ToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ExpiryDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ApplyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameText = New DevExpress.XtraEditors.TextEdit()
        Me.PercentTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PortSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CountSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchText = New DevExpress.XtraEditors.TextEdit()
        Me.CheckK = New DevExpress.XtraEditors.CheckEdit()
        Me.PageSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.RegionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LimitSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.DateA = New DevExpress.XtraEditors.DateEdit()
        Me.LookUpC = New DevExpress.XtraEditors.LookUpEdit()
        Me.ActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DeletedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ArchivedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckG = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckF = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckH = New DevExpress.XtraEditors.CheckEdit()
        Me.TitleText = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpA = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpB = New DevExpress.XtraEditors.LookUpEdit()
        Me.CheckA = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckB = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckC = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckD = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckE = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckSpaces = New DevExpress.XtraEditors.CheckEdit()
        Me.ReportGrid = New DevExpress.XtraGrid.GridControl()
        Me.ReportGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        AddHandler Me.AutoSaveCheck.CheckedChanged, AddressOf UpdateCheckText
        AddHandler Me.ModeCheckEdit.CheckedChanged, AddressOf UpdateCheckBoxText
        AddHandler Me.ToDateEdit.EditValueChanged, AddressOf UpdateDayCountOnStartChanged
        AddHandler Me.ExpiryDateEdit.EditValueChanged, AddressOf UpdateDayCountOnEndChanged
        AddHandler Me.EndDateEdit.EditValueChanged, AddressOf RefreshGridData
        AddHandler Me.StartDateEdit.EditValueChanged, AddressOf ReloadGridData
        AddHandler Me.CheckK.CheckedChanged, AddressOf UpdateCheckBoxCaption
        AddHandler Me.ActiveCheck.CheckedChanged, AddressOf UpdateCheckCaption
        AddHandler Me.LookUpB.EditValueChanged, AddressOf ToggleOptionEnabled
        AddHandler Me.ReportGridView.CustomDrawRowIndicator, AddressOf DrawRowIndicator
        Me.ReportGrid.MainView = Me.ReportGridView
        Me.ReportGrid.ContextMenuStrip = JobMenu(AddressOf ShowWaitNotice, AddressOf ShowStatusNotice)
        Me.ReportGrid.Size = New System.Drawing.Size(860, 260)
        PlaceControls(Me.GeneralTabPage,
            ControlGroup(Nothing, Me.ServerLookUp, Me.AutoSaveCheck, JobButton(AddressOf GeneratePages)),
            ControlGroup(Nothing, Me.DatabaseLookUp, JobButton(AddressOf ApplyAndReportWithLog), JobButton(AddressOf ApplyAndReport)),
            ControlGroup(Nothing, Me.RecipientLookUp, JobButton(AddressOf ValidateAndReportFirstColumn), JobButton(AddressOf ValidateAndReportFirstPrefix)),
            ControlGroup(Nothing, Me.NotifyLookUp, JobButton(AddressOf ValidateAndReportSecondColumn), JobButton(AddressOf ValidateAndReportSecondPrefix)),
            ControlGroup(Nothing, Me.ScheduleLookUp, JobButton(AddressOf ValidateAndReportThirdColumn), JobButton(AddressOf SendCodeRequests)),
            ControlGroup(Nothing, Me.ArchiveLookUp, JobButton(AddressOf ValidateAndReportFourthColumn), JobButton(AddressOf SendAlternateCodeRequests)),
            ControlGroup(Nothing, Me.LogLevelLookUp, JobButton(AddressOf ValidateAndReportFifthColumn), JobButton(AddressOf SendSecondaryCodeRequests)))
        PlaceControls(Me.AdvancedTabPage,
            ControlGroup(Nothing, Me.ProgressLookUp, Me.ModeCheckEdit, Me.EnabledCheck, Me.TitleTextBox, Me.RetrySpin, JobButton(AddressOf CalculateAndSaveRates)),
            ControlGroup(Nothing, Me.ValueTextEdit, Me.prd_grant2, JobButton(AddressOf SendTextValueNotices)),
            ControlGroup(Nothing, Me.UserTextBox, Me.RatioEdit, Me.TxtAmount_Debt, JobButton(AddressOf SendTextValueWithRatioNotices)),
            ControlGroup(Nothing, Me.ToDateEdit, Me.ExpiryDateEdit, Me.ApplyLabel, Me.NameText, Me.PercentTextEdit, Me.PortSpin, Me.CategoryLookUp, Me.CountSpin,
                JobButton(AddressOf CalculateDateRangeAdjustments)),
            ControlGroup(Nothing, JobButton(AddressOf SendSimpleItemNotices)))
        PlaceControls(Me.SecurityTabPage,
            ControlGroup(Nothing, Me.EndDateEdit, Me.StartDateEdit, Me.FilterLabel, Me.SearchText, Me.CheckK, Me.PageSpin, Me.RegionLookUp, Me.LimitSpin,
                JobButton(AddressOf CalculateAndSaveRates2)),
            ControlGroup(Nothing, JobButton(AddressOf ExportSelectedRows), JobButton(AddressOf SendSelectedRows), JobButton(AddressOf PrintSelectedRows),
                JobButton(AddressOf ArchiveSelectedRows), JobButton(AddressOf ListSelectedItems), JobButton(AddressOf ListSelectedItemsAlternate)),
            ControlGroup(Nothing, Me.DateA, Me.LookUpC, JobButton(AddressOf BuildFilteredReport)),
            ControlGroup(Nothing, JobButton(AddressOf OpenPreviewWindow), JobButton(AddressOf OpenAbout)))
        PlaceControls(Me.LoggingTabPage,
            ControlGroup(Nothing, Me.ActiveCheck, JobButton(AddressOf RunMissingFileCheck)),
            ControlGroup(Nothing, Me.DeletedCheck, Me.ArchivedCheck, JobButton(AddressOf AddCheckedEntries), JobButton(AddressOf AddCheckedEntriesAlternate)),
            ControlGroup(Nothing, Me.CheckG, Me.CheckF, Me.CheckH, JobButton(AddressOf ReportNameMismatches)),
            ControlGroup(Nothing, Me.TitleText, JobButton(AddressOf FormatEditorText), JobButton(AddressOf MatchFilesToRecords), JobButton(AddressOf OpenLinkInBrowser)),
            ControlGroup(Nothing, Me.LookUpA, Me.LookUpB, Me.CheckA, Me.CheckB, Me.CheckC, Me.CheckD, Me.CheckE, JobButton(AddressOf ExportSelectedColumns)),
            ControlGroup(Nothing, Me.CheckSpaces, JobButton(AddressOf ApplyCaseConversion), JobButton(AddressOf RenameMatchedFiles), JobButton(AddressOf RenameFilesWithCounter)),
            Me.ReportGrid)
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GeneralTabPage, Me.AdvancedTabPage, Me.SecurityTabPage, Me.LoggingTabPage})
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NoteMemo.Dock = System.Windows.Forms.DockStyle.Top
        Me.NoteMemo.Height = 60
        Me.ProgressBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.MainTabControl, Me.NoteMemo, Me.ProgressBar})
        Me.ClientSize = New System.Drawing.Size(900, 640)
    End Sub
End Class
