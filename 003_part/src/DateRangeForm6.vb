Imports DevExpress.Spreadsheet
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports System.Security.Cryptography
Imports System.Web
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class DateRangeForm6
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are released only on an explicit Dispose. On the finalizer path
        ' (disposing False), other managed objects may already be finalized. _components stays
        ' Nothing if the designer created nothing that needs the container.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base class is always disposed, whether or not the container existed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Assigning a new control to a field
    ''' moves its handlers to the new instance.
    ''' </summary>
    Friend WithEvents _dateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _dateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _statusCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _startCaptionLabel As Label
    Friend WithEvents _endCaptionLabel As Label
    Friend WithEvents _startDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _endDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _optionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _applyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _searchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _searchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _categoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _progressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents _exportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _secondaryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _closeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _regionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _regionCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _tabsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _detailTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _detailTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _notesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _notesButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _nameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _nameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _codeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _productCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _resetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _productLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _warehouseCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _includeInactiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _codeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _quantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _quantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _priceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _priceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _taxLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _discountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _includeArchivedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _sortGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _ascendingCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _columnsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _columnsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _selectAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _clearSelectionButton As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Both start at 0 until paging values are assigned.
    ''' </summary>
    Private _currentPage, _pageCount As Integer
    ''' <summary>
    ''' Every table is Nothing until it is filled, so code that reads one must allow for that.
    ''' </summary>
    Private GroupOneMainTable, GroupOneDetailTable, GroupOneExtraTable, GroupOneItemTable, GroupOneLinkTable, _employeeTable, GroupOneOtherTable, GroupOneRemarkTable, GroupTwoMainTable, GroupTwoDetailTable, GroupTwoExtraTable, GroupTwoItemTable, _summaryTable, _detailTable, GroupTwoRemarkTable As DataTable
    Private _currentQuery, _captionText, _errorLog, _lastFilter As String

    Sub New()
        ' The caption and error log are set before InitializeComponent, so anything that runs
        ' during control setup sees them already assigned. The error log starts as an empty
        ' string, not Nothing.
        _captionText = CallerVerifier.GetString2(-1144028248)
        _errorLog = String.Empty
        InitializeComponent()
    End Sub

End Class
