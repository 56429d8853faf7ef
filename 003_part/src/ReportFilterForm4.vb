<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ReportFilterForm4
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is only non-Nothing once the designer has added a non-visual component. When
        ' disposing is False the call comes from the finalizer, so managed objects must not be
        ' touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's controls and window handle are released
        ' even without a component container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind with Handles clauses. Friend makes each control reachable from
    ''' other code in the same assembly.
    ''' </summary>
    Friend WithEvents _groupPeriod As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelPeriod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _comboPeriods As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _labelFrom As Label
    Friend WithEvents _labelTo As Label
    Friend WithEvents _dateFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _dateTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _groupFilters As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _buttonRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelSearch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _progressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents _buttonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonStart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _comboRegions As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _groupDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _tabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _tabPageNotes As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _memoNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _buttonBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelPath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelFormat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _comboFormats As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _labelRegion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _comboCategories As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _buttonApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelCategory As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _comboChannels As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _labelChannel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _comboStores As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _checkIncludeHeader As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _textFileName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelFileName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textDelimiter As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelDelimiter As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEncoding As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelEncoding As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelStore As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _checkOpenAfterExport As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _groupOptions As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkShowZero As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _groupSummary As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelSummary As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textMinAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textMaxAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelMinAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textTotalCount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelMaxAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textTotalAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _buttonReset As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Class-level Dim declares Private fields. The counters start at zero, and each table stays
    ''' Nothing until it is assigned.
    ''' </summary>
    Dim _currentIndex As Integer
    Dim _totalCount As Integer
    ''' <summary>
    ''' The Left tables pair with the Right tables for comparison. LeftTotalTable has no Right
    ''' counterpart.
    ''' </summary>
    Dim LeftHeaderTable As DataTable
    Dim LeftDetailTable As DataTable
    Dim LeftItemTable As DataTable
    Dim LeftSummaryTable As DataTable
    Dim LeftTotalTable As DataTable
    Dim LeftAccountTable As DataTable
    Dim LeftBalanceTable As DataTable
    Dim LeftContactTable As DataTable
    Dim RightHeaderTable As DataTable
    Dim RightDetailTable As DataTable
    Dim RightItemTable As DataTable
    Dim RightSummaryTable As DataTable
    Dim RightAccountTable As DataTable
    Dim RightBalanceTable As DataTable
    Dim RightContactTable As DataTable
    Dim _currentFileName As String
    ''' <summary>
    ''' Field initializers run after the base constructor and before InitializeComponent, so this
    ''' value must not depend on any control.
    ''' </summary>
    Dim _fallbackTitle As String = CallerVerifier.GetString2(-1144074046)
    ''' <summary>
    ''' This starts as an empty string. _currentFileName and _reportCode stay Nothing until they are
    ''' assigned.
    ''' </summary>
    Dim _defaultFilter As String = String.Empty
    Dim _lastValue As Object
    Dim _reportCode As String

    ''' <summary>
    ''' Every control field is Nothing until InitializeComponent returns, so any setup that uses
    ''' them must come after this call.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

    End Sub
End Class
