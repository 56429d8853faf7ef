Imports DevExpress.XtraEditors
Imports DevExpress.XtraPivotGrid.Data

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ControlsForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Handles clauses follow whatever instance is assigned to these WithEvents fields, so
    ''' reassigning a field moves its event handlers to the new control.
    ''' </summary>
    Friend WithEvents _groupFilters As GroupControl
    Friend WithEvents _labelFilterName As LabelControl
    Friend WithEvents _comboFilterItems As CheckedComboBoxEdit
    Friend WithEvents _labelHint As Label
    Friend WithEvents _labelNote As Label
    Friend WithEvents _dateFrom As DateEdit
    Friend WithEvents _dateTo As DateEdit
    Friend WithEvents _groupDates As GroupControl
    Friend WithEvents _buttonBrowse As SimpleButton
    Friend WithEvents _textFileName As TextEdit
    Friend WithEvents _labelFileName As LabelControl
    Friend WithEvents _labelDestination As LabelControl
    Friend WithEvents _progressExport As ProgressBarControl
    Friend WithEvents _buttonStart As SimpleButton
    Friend WithEvents _buttonStop As SimpleButton
    Friend WithEvents _buttonClose As SimpleButton
    Friend WithEvents _labelProgress As LabelControl
    Friend WithEvents _comboColumns As CheckedComboBoxEdit
    Friend WithEvents _groupOptions As GroupControl
    Friend WithEvents _tabPages As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _tabDetails As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _memoLog As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _buttonAddTab As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textTabName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelTabName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelTabOrder As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _comboTabSources As CheckedComboBoxEdit
    Friend WithEvents _labelSources As LabelControl
    Friend WithEvents _comboSheets As CheckedComboBoxEdit
    Friend WithEvents _buttonRemove As SimpleButton
    Friend WithEvents _labelSheets As LabelControl
    Friend WithEvents _comboRegions As CheckedComboBoxEdit
    Friend WithEvents _labelRegions As LabelControl
    Friend WithEvents _comboYears As CheckedComboBoxEdit
    Friend WithEvents _groupSummary As GroupControl
    Friend WithEvents _buttonRefresh As SimpleButton
    Friend WithEvents _textSearch As TextEdit
    Friend WithEvents _labelSearch As LabelControl
    Friend WithEvents _buttonSave As SimpleButton
    Friend WithEvents _textOutputPath As TextEdit
    Friend WithEvents _labelOutputPath As LabelControl
    Friend WithEvents _checkIncludeHeaders As CheckEdit
    Friend WithEvents _checkIncludeTotals As CheckEdit
    Friend WithEvents _textPrefix As TextEdit
    Friend WithEvents _labelPrefix As LabelControl
    Friend WithEvents _textSuffix As TextEdit
    Friend WithEvents _labelSuffix As LabelControl
    Friend WithEvents _textSeparator As TextEdit
    Friend WithEvents _labelSeparator As LabelControl
    Friend WithEvents _labelNotes As LabelControl
    Friend WithEvents _checkAutoOpen As CheckEdit
    Friend WithEvents _groupFormat As GroupControl
    Friend WithEvents _checkZip As CheckEdit
    Friend WithEvents _groupDestination As GroupControl
    Friend WithEvents _labelWarning As Label
    Friend WithEvents _buttonRun As SimpleButton

    Dim _currentPage As Integer
    Dim _lastGroupCount As Integer
    ''' <summary>
    ''' None of these tables is created here; each stays Nothing until code assigns it.
    ''' </summary>
    Dim _primaryRecords, _lookupTable, _primaryItems, _primaryTotals, _secondaryRecords, _secondaryItems As DataTable
    Dim _secondaryExtras, _secondaryCities, _secondaryPrimaryTable, _secondaryLookupTable, _secondarySourceTable, _secondaryTargetTable, _tableStaging, _tableResults As DataTable
    Dim _tableExport As DataTable
    Dim _currentFilter As String
    Dim _reportTitle As String = "rtjii+4xjPNZNJAOn9hwIzRlGar/qubjo+urc474LnQ="
    ''' <summary>
    ''' Starting empty rather than Nothing lets the log be appended to and measured without a null
    ''' check.
    ''' </summary>
    Dim _errorLog As String = String.Empty
    Dim _reportKey As String

    ''' <summary>
    ''' InitializeComponent must run before any control field is used; until it does, every
    ''' WithEvents field is Nothing.
    ''' </summary>
    Public Sub New()


        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Inicializar cualquier iniciación.

    End Sub

    ''' <summary>
    ''' Just My Code debugging steps over this method.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call. Finalizer calls skip
        ' them, and the null check lets the form close when no container was ever created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call always runs, whatever disposing is, so the form's own handle and child
        ' controls are released.
        MyBase.Dispose(disposing)
    End Sub

End Class
