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
End Class
