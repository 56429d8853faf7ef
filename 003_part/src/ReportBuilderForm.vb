<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ReportBuilderForm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declare"
    ''' <summary>
    ''' Holds designer-created components. It can be Nothing, which Dispose allows for.
    ''' </summary>
    Dim _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Assigning a new control to a WithEvents field moves its Handles-clause event bindings to
    ''' that new instance.
    ''' </summary>
    Friend WithEvents _groupDateRange As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelDateRange As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _comboRegions As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _labelStatus As System.Windows.Forms.Label
    Friend WithEvents _labelCount As System.Windows.Forms.Label
    Friend WithEvents _dateFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _dateTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _groupOptions As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _buttonReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelSearch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _buttonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonRun As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelProgress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _comboFields As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _groupResults As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _tabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _tabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _memoNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _buttonBrowse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelPath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelFormat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _comboFormats As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _buttonExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelSort As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _comboSort As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents _groupSort As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _buttonAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textFilter As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelFilter As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _checkAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _textMinValue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelMinValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textMaxValue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelMaxValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textOwner As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelOwner As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelNote As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _checkActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _groupAdvanced As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkArchived As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _groupOther As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _buttonApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _buttonSave As DevExpress.XtraEditors.SimpleButton

    Dim _pendingCount As Integer
    Dim _baselineCount As Integer

    Dim HeaderTable As DataTable
    Dim HeaderDetailTable As DataTable
    Dim CheckedPartTable As DataTable
    Dim PartKeyTable As DataTable
    Dim PartDetailTable As DataTable
    Dim DetailLookup As DataTable
    Dim CodeLookup As DataTable
    Dim _dataLogs As DataTable
    Dim _dataItems As DataTable
    Dim ExtraDetailTable As DataTable
    Dim AltPartTable As DataTable
    Dim AltKeyTable As DataTable
    Dim AltDetailTable As DataTable
    Dim AltSummaryTable As DataTable
    Dim _dataDetails As DataTable
    Dim _dataTotals As DataTable
    Dim AltExtraTable As DataTable
    Dim QueryText As String
    ''' <summary>
    ''' Field initializers run after the implicit base constructor but before InitializeComponent,
    ''' so this value is already set when control events raised during layout read it.
    ''' </summary>
    Dim FieldSeparator As String = CallerVerifier.GetString2(-1144074046)
    ''' <summary>
    ''' Starts empty rather than Nothing, so appending to it or testing its length needs no null
    ''' check.
    ''' </summary>
    Dim ErrorLog As String = String.Empty
    Dim _selectedItem As Object
    Dim _lastPath As String
#End Region

    ''' <summary>
    ''' Every WithEvents control field stays Nothing until InitializeComponent runs, so no control
    ''' may be touched before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, so the finalizer path
        ' leaves them alone. The null check covers a form whose designer never created a
        ' components container.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        ' Base disposal runs on both paths and after the container, so the form's handle and child
        ' controls are released last.
        MyBase.Dispose(disposing)
    End Sub
End Class
