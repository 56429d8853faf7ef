Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class EntryEditorForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Dim _tableName As String = CallerVerifier.GetString2(-1144214960)
    Dim _formControls As New List(Of Control)
    Dim StringList1 As New List(Of String)
    Dim StringList2 As New List(Of String)
    Dim StringList3 As New List(Of String)
    Dim _nullableFields As String = CallerVerifier.GetString2(-1142096547)
    Dim _skipClosePrompt As Boolean = False
    Dim _defaultRegion As Integer = 3
    Dim _mainTable As String = CallerVerifier.GetString2(-1144389747)
    Dim _mainKeyColumn As String = CallerVerifier.GetString2(-1144101327)
    Dim StringList4 As New List(Of String)
    Dim StringList5 As New List(Of String)
    Dim _mainDeletedKeys As New List(Of String)
    Dim _mainColumnNames As New List(Of String)
    Dim _batchScripts As New List(Of String)
    Dim StringList9 As New List(Of String)
    Dim StringList10 As New List(Of String)

    ''' <summary>
    ''' These lookups are created with the form and are public so other code can fill or attach
    ''' them. RepositoryLookUp4 is kept private.
    ''' </summary>
    Public CategoryLookUp As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Public RepositoryLookUp2 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Public RepositoryLookUp3 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    Dim _detailTable As String = CallerVerifier.GetString2(-1143949811)
    Dim _detailKeyColumn As String = CallerVerifier.GetString2(-1144101327)
    Dim StringList11 As New List(Of String)
    Dim StringList12 As New List(Of String)
    Dim _detailDeletedKeys As New List(Of String)
    Dim _detailColumnNames As New List(Of String)
    Dim StringList15 As New List(Of String)
    Dim StringList16 As New List(Of String)

    Dim RepositoryLookUp4 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    Dim Flag5 As Boolean = False
    Dim _totalsCalculated As Boolean = False, _selectRecordOnClose As Boolean
    Dim Flag8 As Boolean = False
    Dim _savingRecord As Boolean = False
    Dim Flag10 As Boolean = False
    Public Sub New(isNewRecord As Boolean,
                   Optional currentId As Integer = 0,
                   Optional offsetFromOwner As Boolean = False,
                   Optional ownerForm As Form = Nothing,
                   Optional grid As DevExpress.XtraGrid.GridControl = Nothing,
                   Optional gridText As String = "",
                   Optional toolStripLabel As ToolStripLabel = Nothing,
                   Optional gridView As GridView = Nothing,
                   Optional searchLookUp As DevExpress.XtraEditors.SearchLookUpEdit = Nothing,
                   Optional keyFieldName As String = "Id",
                   Optional selectRecordOnClose As Boolean = False,
                   Optional repositorySearchLookUp As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit = Nothing,
                   Optional defaultRegion As Integer = 3)

        ' This call is required by the designer.
        InitializeComponent()

        ' Everything InitializeComponent does runs before these assignments, so it sees only the
        ' field initializers: _defaultRegion is 3 and the references below are Nothing.
        _isNewRecord = isNewRecord
        _currentId = currentId
        ' The key field name defaults to "Id" when the caller gives none.
        _keyFieldName = keyFieldName
        ' Also Nothing unless the caller passes one. Unlike the lookups above, this form does not
        ' create these.
        SearchLookUp1 = searchLookUp
        RepositorySearchLookUp1 = repositorySearchLookUp
        _selectRecordOnClose = selectRecordOnClose
        _offsetFromOwner = offsetFromOwner
        ParentForm = ownerForm
        ' This overwrites the initializer, so _defaultRegion stays 3 only when the caller leaves
        ' defaultRegion at its default.
        _defaultRegion = defaultRegion


        ' These are the caller's grid, view and status label, used to show changes there. Each
        ' defaults to Nothing when omitted, so any use must allow for a missing target.
        _grid = grid
        _gridText = gridText
        _callerStatusLabel = toolStripLabel
        _gridView = gridView
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not when the finalizer
        ' calls with disposing False.
        If disposing AndAlso ComponentContainer IsNot Nothing Then
            ComponentContainer.Dispose()
        End If
        ' The base form is disposed in both cases.
        MyBase.Dispose(disposing)
    End Sub

End Class
