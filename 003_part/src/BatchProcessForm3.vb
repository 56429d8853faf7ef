<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class BatchProcessForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Objects placed in this container are released together with the form in Dispose. Anything
    ''' created outside it has to be disposed separately.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' None of the control fields below is declared WithEvents. A Handles clause cannot refer to
    ''' them, so event handlers for these controls must be attached with AddHandler.
    ''' </summary>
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
    ''' Within this class, ContextName is assigned only in the constructor and keeps that value for
    ''' the life of the form.
    ''' </summary>
    Private ContextName As String
    ''' <summary>
    ''' This array is declared without a size, so it is Nothing until something assigns it. Reading
    ''' Length or indexing it before then throws NullReferenceException; an empty selection should
    ''' be an empty array, not Nothing.
    ''' </summary>
    Private SelectedItems() As String
    Private _currentMessage As String
    Private _filterText As String
    ''' <summary>
    ''' This table is Nothing until assigned. Binding it to a lookup before then leaves that lookup
    ''' with no data source rather than an empty list.
    ''' </summary>
    Private LookupTable As DataTable

    ''' <summary>
    ''' This is the only constructor, so every caller must pass a context. The value is stored as
    ''' given, with no check for Nothing or an empty string.
    ''' </summary>
    Public Sub New(context As String)
        InitializeComponent()
        ContextName = context
    End Sub

    ''' <summary>
    ''' Under Just My Code, DebuggerNonUserCode makes the debugger step over this method.
    ''' Breakpoints on disposal logic placed here may not be hit unless that option is turned off.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Nothing check matters because the container may never have been created. Components
        ' are disposed only when disposing is True. On the finalizer path other managed objects
        ' may already be finalized, so touching them there is not allowed.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base Dispose runs on both paths and after the container is released. It tears down
        ' the window handle and the child controls owned through the Controls collection, so it
        ' must not be skipped or moved inside the If.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The designer's layout for this form is not in the source, only its control fields. This
    ''' creates every declared control in the plainest layout that shows it: bars and bar items on
    ''' the first bar manager, tab pages on their tab control, each grid view in its grid, menu
    ''' items in their context menu, and the other controls in one scrolling flow panel.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.GetToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me._startDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me._endDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me._periodLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetCategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._periodCaption = New Label()
        Me._periodSpin = New DevExpress.XtraEditors.SpinEdit()
        Me._periodUnitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PercentTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._periodNoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me._periodApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me._periodHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me._optionsGroup2 = New DevExpress.XtraEditors.GroupControl()
        Me._optionsLabel = New DevExpress.XtraEditors.LabelControl()
        Me._optionsButton = New DevExpress.XtraEditors.SimpleButton()
        Me._optionsCaption = New Label()
        Me._optionsSpin = New DevExpress.XtraEditors.SpinEdit()
        Me._optionsValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetRegionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me._optionsDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me._optionsEndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me._optionsEndDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me._optionsTotalCaption = New Label()
        Me._optionsSearchEdit = New DevExpress.XtraEditors.TextEdit()
        Me._optionsSearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me._optionsSpinTwo = New DevExpress.XtraEditors.SpinEdit()
        Me._optionsCalculateButton = New DevExpress.XtraEditors.SimpleButton()
        Me._optionsResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me._detailsTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._detailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me._detailsSendButton = New DevExpress.XtraEditors.SimpleButton()
        Me._historyTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._historyGroup = New DevExpress.XtraEditors.GroupControl()
        Me._historyClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me._historyFilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me._historyFilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me._historyDetailGroup = New DevExpress.XtraEditors.GroupControl()
        Me._historyDetailButton = New DevExpress.XtraEditors.SimpleButton()
        Me._exportGroup = New DevExpress.XtraEditors.GroupControl()
        Me._exportButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me._gridTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.GetReportGrid = New DevExpress.XtraGrid.GridControl()
        Me.ReportGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._gridContextMenu = New ContextMenuStrip()
        Me._gridCopyMenuItem = New ToolStripMenuItem()
        Me._gridPasteMenuItem = New ToolStripMenuItem()
        Me._gridFilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me._gridFilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ModeCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me._gridSortGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetCheckB = New DevExpress.XtraEditors.CheckEdit()
        Me.GetActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me._gridResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me._gridOptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me._gridOptionsButton = New DevExpress.XtraEditors.SimpleButton()
        Me._gridFooterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetDeletedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GetArchivedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me._gridSelectButton = New DevExpress.XtraEditors.SimpleButton()
        Me._gridDetailGroup = New DevExpress.XtraEditors.GroupControl()
        Me._gridDetailButton = New DevExpress.XtraEditors.SimpleButton()
        Me._gridDetailEdit = New DevExpress.XtraEditors.TextEdit()
        Me._gridDetailLabel = New DevExpress.XtraEditors.LabelControl()
        Me._gridDetailClearButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.gridDetailClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.footerTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.footerGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetCheckK = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheckH = New DevExpress.XtraEditors.CheckEdit()
        Me.footerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.footerLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.footerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetCheckC = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheckE = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheckA = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheckD = New DevExpress.XtraEditors.CheckEdit()
        Me.footerWrapCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheckG = New DevExpress.XtraEditors.CheckEdit()
        Me.footerTextLabel = New DevExpress.XtraEditors.LabelControl()
        Me.footerTextLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.themeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetCheckF = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheckSpaces = New DevExpress.XtraEditors.CheckEdit()
        Me.themeApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.themeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.themeResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.themeAccentCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.themeSaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.themeCancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.themeOpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.logClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.logDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.logDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.logLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.logLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.GeneralTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.AdvancedTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ConnectionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AutoSaveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ServerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ServerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CredentialsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TestConnectionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DatabaseLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DatabaseLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecurityTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.LoggingTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.LogGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ClearLogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LogLevelLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LogLevelLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RetentionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PurgeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ArchiveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ArchiveLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ArchiveLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ScheduleGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ScheduleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StartButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ScheduleLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ScheduleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotifyGroup = New DevExpress.XtraEditors.GroupControl()
        Me.NotifyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NotifyLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.NotifyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RecipientsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AddRecipientButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RemoveRecipientButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RecipientLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RecipientLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ShowProgressCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ProgressLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TitleTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EnabledCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PathTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpenPathButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PathGroup = New DevExpress.XtraEditors.GroupControl()
        Me.UserTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.UserLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SelectUserButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.TimeoutSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.TimeoutUnitLabel = New System.Windows.Forms.Label()
        Me.RetrySpin = New DevExpress.XtraEditors.SpinEdit()
        Me.RetryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RetryHintLabel = New System.Windows.Forms.Label()
        Me.PortTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.PortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PortSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.AdjustDatesButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExpiryDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.SuspendLayout()
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me._detailsTabPage, Me._historyTabPage, Me._gridTabPage, Me.footerTabPage, Me.GeneralTabPage, Me.AdvancedTabPage, Me.SecurityTabPage, Me.LoggingTabPage})
        Me.GetReportGrid.MainView = Me.ReportGridView
        Me.ReportGridView.GridControl = Me.GetReportGrid
        Me._gridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._gridCopyMenuItem, Me._gridPasteMenuItem})
        Me.GetToDateEdit.Name = "_startDateEdit"
        Me._startDateLabel.Name = "_startDateLabel"
        Me.EndDateEdit.Name = "_endDateEdit"
        Me._endDateLabel.Name = "_endDateLabel"
        Me._periodLabel.Name = "_periodLabel"
        Me.GetCategoryLookUp.Name = "_periodLookup"
        Me._periodCaption.Name = "_periodCaption"
        Me._periodSpin.Name = "_periodSpin"
        Me._periodUnitLabel.Name = "_periodUnitLabel"
        Me.PercentTextEdit.Name = "_periodNoteEdit"
        Me._periodNoteLabel.Name = "_periodNoteLabel"
        Me._periodApplyButton.Name = "_periodApplyButton"
        Me._periodHintLabel.Name = "_periodHintLabel"
        Me._optionsGroup2.Name = "_optionsGroup2"
        Me._optionsLabel.Name = "_optionsLabel"
        Me._optionsButton.Name = "_optionsButton"
        Me._optionsCaption.Name = "_optionsCaption"
        Me._optionsSpin.Name = "_optionsSpin"
        Me._optionsValueLabel.Name = "_optionsValueLabel"
        Me.GetRegionLookUp.Name = "_optionsLookup"
        Me.StartDateEdit.Name = "_optionsDateEdit"
        Me._optionsDateLabel.Name = "_optionsDateLabel"
        Me._optionsEndDateEdit.Name = "_optionsEndDateEdit"
        Me._optionsEndDateLabel.Name = "_optionsEndDateLabel"
        Me._optionsTotalCaption.Name = "_optionsTotalCaption"
        Me._optionsSearchEdit.Name = "_optionsSearchEdit"
        Me._optionsSearchLabel.Name = "_optionsSearchLabel"
        Me._optionsSpinTwo.Name = "_optionsSpinTwo"
        Me._optionsCalculateButton.Name = "_optionsCalculateButton"
        Me._optionsResetButton.Name = "_optionsResetButton"
        Me._detailsGroup.Name = "_detailsGroup"
        Me._detailsSendButton.Name = "_detailsSendButton"
        Me._historyGroup.Name = "_historyGroup"
        Me._historyClearButton.Name = "_historyClearButton"
        Me._historyFilterGroup.Name = "_historyFilterGroup"
        Me._historyFilterButton.Name = "_historyFilterButton"
        Me._historyDetailGroup.Name = "_historyDetailGroup"
        Me._historyDetailButton.Name = "_historyDetailButton"
        Me._exportGroup.Name = "_exportGroup"
        Me._exportButton2.Name = "_exportButton2"
        Me._gridFilterGroup.Name = "_gridFilterGroup"
        Me._gridFilterButton.Name = "_gridFilterButton"
        Me.ModeCheckEdit.Name = "_gridFilterCheck"
        Me._gridSortGroup.Name = "_gridSortGroup"
        Me.GetCheckB.Name = "_gridSortCheck"
        Me.GetActiveCheck.Name = "_gridGroupCheck"
        Me._gridResetButton.Name = "_gridResetButton"
        Me._gridOptionsGroup.Name = "_gridOptionsGroup"
        Me._gridOptionsButton.Name = "_gridOptionsButton"
        Me._gridFooterGroup.Name = "_gridFooterGroup"
        Me.GetDeletedCheck.Name = "_gridFooterCheck"
        Me.GetArchivedCheck.Name = "_gridHeaderCheck"
        Me._gridSelectButton.Name = "_gridSelectButton"
        Me._gridDetailGroup.Name = "_gridDetailGroup"
        Me._gridDetailButton.Name = "_gridDetailButton"
        Me._gridDetailEdit.Name = "_gridDetailEdit"
        Me._gridDetailLabel.Name = "_gridDetailLabel"
        Me._gridDetailClearButton2.Name = "_gridDetailClearButton2"
        Me.gridDetailClearButton.Name = "gridDetailClearButton"
        Me.footerGroup.Name = "footerGroup"
        Me.GetCheckK.Name = "footerCheck"
        Me.GetCheckH.Name = "footerVisibleCheck"
        Me.footerButton.Name = "footerButton"
        Me.footerLookup.Name = "footerLookup"
        Me.footerLabel.Name = "footerLabel"
        Me.GetCheckC.Name = "footerBoldCheck"
        Me.GetCheckE.Name = "footerItalicCheck"
        Me.GetCheckA.Name = "footerUnderlineCheck"
        Me.GetCheckD.Name = "footerStrikeCheck"
        Me.footerWrapCheck.Name = "footerWrapCheck"
        Me.GetCheckG.Name = "footerShrinkCheck"
        Me.footerTextLabel.Name = "footerTextLabel"
        Me.footerTextLookup.Name = "footerTextLookup"
        Me.themeGroup.Name = "themeGroup"
        Me.GetCheckF.Name = "themeCheck"
        Me.GetCheckSpaces.Name = "themeDarkCheck"
        Me.themeApplyButton.Name = "themeApplyButton"
        Me.themeLabel.Name = "themeLabel"
        Me.themeResetButton.Name = "themeResetButton"
        Me.themeAccentCheck.Name = "themeAccentCheck"
        Me.themeSaveButton.Name = "themeSaveButton"
        Me.themeCancelButton.Name = "themeCancelButton"
        Me.themeOpenButton.Name = "themeOpenButton"
        Me.logClearButton.Name = "logClearButton"
        Me.logDateEdit.Name = "logDateEdit"
        Me.logDateLabel.Name = "logDateLabel"
        Me.logLookup.Name = "logLookup"
        Me.logLabel.Name = "logLabel"
        Me.NoteMemo.Name = "NoteMemo"
        Me.ConnectionGroup.Name = "ConnectionGroup"
        Me.AutoSaveCheck.Name = "AutoSaveCheck"
        Me.BrowseButton.Name = "BrowseButton"
        Me.ServerLookUp.Name = "ServerLookUp"
        Me.ServerLabel.Name = "ServerLabel"
        Me.CredentialsGroup.Name = "CredentialsGroup"
        Me.TestConnectionButton.Name = "TestConnectionButton"
        Me.DatabaseLookUp.Name = "DatabaseLookUp"
        Me.DatabaseLabel.Name = "DatabaseLabel"
        Me.RefreshButton.Name = "RefreshButton"
        Me.LogGroup.Name = "LogGroup"
        Me.ClearLogButton.Name = "ClearLogButton"
        Me.ExportButton.Name = "ExportButton"
        Me.LogLevelLookUp.Name = "LogLevelLookUp"
        Me.LogLevelLabel.Name = "LogLevelLabel"
        Me.RetentionGroup.Name = "RetentionGroup"
        Me.PurgeButton.Name = "PurgeButton"
        Me.ArchiveButton.Name = "ArchiveButton"
        Me.ArchiveLookUp.Name = "ArchiveLookUp"
        Me.ArchiveLabel.Name = "ArchiveLabel"
        Me.ScheduleGroup.Name = "ScheduleGroup"
        Me.ScheduleButton.Name = "ScheduleButton"
        Me.StartButton.Name = "StartButton"
        Me.ScheduleLookUp.Name = "ScheduleLookUp"
        Me.ScheduleLabel.Name = "ScheduleLabel"
        Me.NotifyGroup.Name = "NotifyGroup"
        Me.NotifyButton.Name = "NotifyButton"
        Me.CancelButton.Name = "CancelButton"
        Me.NotifyLookUp.Name = "NotifyLookUp"
        Me.NotifyLabel.Name = "NotifyLabel"
        Me.RecipientsGroup.Name = "RecipientsGroup"
        Me.AddRecipientButton.Name = "AddRecipientButton"
        Me.RemoveRecipientButton.Name = "RemoveRecipientButton"
        Me.RecipientLookUp.Name = "RecipientLookUp"
        Me.RecipientLabel.Name = "RecipientLabel"
        Me.GetProgressBar.Name = "ProgressBar"
        Me.ProgressGroup.Name = "ProgressGroup"
        Me.ProgressLookUp.Name = "ProgressLookUp"
        Me.ShowProgressCheck.Name = "ShowProgressCheck"
        Me.ProgressLabel.Name = "ProgressLabel"
        Me.CloseButton.Name = "CloseButton"
        Me.TitleTextBox.Name = "TitleTextBox"
        Me.TitleLabel.Name = "TitleLabel"
        Me.EnabledCheck.Name = "EnabledCheck"
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.PathTextBox.Name = "PathTextBox"
        Me.PathLabel.Name = "PathLabel"
        Me.OpenPathButton.Name = "OpenPathButton"
        Me.PathGroup.Name = "PathGroup"
        Me.UserTextBox.Name = "UserTextBox"
        Me.UserLabel.Name = "UserLabel"
        Me.SelectUserButton.Name = "SelectUserButton"
        Me.HintLabel.Name = "HintLabel"
        Me.TimeoutSpin.Name = "TimeoutSpin"
        Me.TimeoutUnitLabel.Name = "TimeoutUnitLabel"
        Me.RetrySpin.Name = "RetrySpin"
        Me.RetryGroup.Name = "RetryGroup"
        Me.RetryHintLabel.Name = "RetryHintLabel"
        Me.PortTextBox.Name = "PortTextBox"
        Me.PortLabel.Name = "PortLabel"
        Me.PortSpin.Name = "PortSpin"
        Me.AdjustDatesButton.Name = "AdjustDatesButton"
        Me.ExpiryDateEdit.Name = "ExpiryDateEdit"
        Me.GetReportGrid.Name = "_recordsGrid"
        Me.MainTabControl.Name = "MainTabControl"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.GetToDateEdit, Me._startDateLabel, Me.EndDateEdit, Me._endDateLabel, Me._periodLabel, Me.GetCategoryLookUp, _
            Me._periodCaption, Me._periodSpin, Me._periodUnitLabel, Me.PercentTextEdit, Me._periodNoteLabel, Me._periodApplyButton, _
            Me._periodHintLabel, Me._optionsGroup2, Me._optionsLabel, Me._optionsButton, Me._optionsCaption, Me._optionsSpin, _
            Me._optionsValueLabel, Me.GetRegionLookUp, Me.StartDateEdit, Me._optionsDateLabel, Me._optionsEndDateEdit, Me._optionsEndDateLabel, _
            Me._optionsTotalCaption, Me._optionsSearchEdit, Me._optionsSearchLabel, Me._optionsSpinTwo, Me._optionsCalculateButton, Me._optionsResetButton, _
            Me._detailsGroup, Me._detailsSendButton, Me._historyGroup, Me._historyClearButton, Me._historyFilterGroup, Me._historyFilterButton, _
            Me._historyDetailGroup, Me._historyDetailButton, Me._exportGroup, Me._exportButton2, Me._gridFilterGroup, Me._gridFilterButton, _
            Me.ModeCheckEdit, Me._gridSortGroup, Me.GetCheckB, Me.GetActiveCheck, Me._gridResetButton, Me._gridOptionsGroup, _
            Me._gridOptionsButton, Me._gridFooterGroup, Me.GetDeletedCheck, Me.GetArchivedCheck, Me._gridSelectButton, Me._gridDetailGroup, _
            Me._gridDetailButton, Me._gridDetailEdit, Me._gridDetailLabel, Me._gridDetailClearButton2, Me.gridDetailClearButton, Me.footerGroup, _
            Me.GetCheckK, Me.GetCheckH, Me.footerButton, Me.footerLookup, Me.footerLabel, Me.GetCheckC, _
            Me.GetCheckE, Me.GetCheckA, Me.GetCheckD, Me.footerWrapCheck, Me.GetCheckG, Me.footerTextLabel, _
            Me.footerTextLookup, Me.themeGroup, Me.GetCheckF, Me.GetCheckSpaces, Me.themeApplyButton, Me.themeLabel, _
            Me.themeResetButton, Me.themeAccentCheck, Me.themeSaveButton, Me.themeCancelButton, Me.themeOpenButton, Me.logClearButton, _
            Me.logDateEdit, Me.logDateLabel, Me.logLookup, Me.logLabel, Me.NoteMemo, Me.ConnectionGroup, _
            Me.AutoSaveCheck, Me.BrowseButton, Me.ServerLookUp, Me.ServerLabel, Me.CredentialsGroup, Me.TestConnectionButton, _
            Me.DatabaseLookUp, Me.DatabaseLabel, Me.RefreshButton, Me.LogGroup, Me.ClearLogButton, Me.ExportButton, _
            Me.LogLevelLookUp, Me.LogLevelLabel, Me.RetentionGroup, Me.PurgeButton, Me.ArchiveButton, Me.ArchiveLookUp, _
            Me.ArchiveLabel, Me.ScheduleGroup, Me.ScheduleButton, Me.StartButton, Me.ScheduleLookUp, Me.ScheduleLabel, _
            Me.NotifyGroup, Me.NotifyButton, Me.CancelButton, Me.NotifyLookUp, Me.NotifyLabel, Me.RecipientsGroup, _
            Me.AddRecipientButton, Me.RemoveRecipientButton, Me.RecipientLookUp, Me.RecipientLabel, Me.GetProgressBar, Me.ProgressGroup, _
            Me.ProgressLookUp, Me.ShowProgressCheck, Me.ProgressLabel, Me.CloseButton, Me.TitleTextBox, Me.TitleLabel, _
            Me.EnabledCheck, Me.OptionsGroup, Me.PathTextBox, Me.PathLabel, Me.OpenPathButton, Me.PathGroup, _
            Me.UserTextBox, Me.UserLabel, Me.SelectUserButton, Me.HintLabel, Me.TimeoutSpin, Me.TimeoutUnitLabel, _
            Me.RetrySpin, Me.RetryGroup, Me.RetryHintLabel, Me.PortTextBox, Me.PortLabel, Me.PortSpin, _
            Me.AdjustDatesButton, Me.ExpiryDateEdit, Me.GetReportGrid, Me.MainTabControl})
        Me.Controls.Add(layout)
        Me.Name = "BatchProcessForm3"
        Me.ResumeLayout(False)
    End Sub
End Class
