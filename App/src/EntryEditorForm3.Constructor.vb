' Partial form whose constructor runs the designer setup and then stores the caller's grid, view,
' filter text, edit flag, footer text and record id in fields. Its Dispose releases the designer's
' component container, and the class declares the form's state fields with their starting values.
Partial Public NotInheritable Class EntryEditorForm3
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private _pendingCount As Integer = 0
    Private Mode As Byte = 0

    Public Caption As String = String.Empty
    Private _leftControls As New List(Of Control)
    Private _rightControls As New List(Of Control)
    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 11 slots, indices 0 through 10.
    ''' </summary>
    Private _columnNames(10) As String
    Private _codeList As New List(Of String)
    Private _hasChanges As Boolean = False

    ''' <summary>
    ''' With only allowEdit passed, the footer text is "Id", the record id is 0, there is no grid or
    ''' view, and the filter is empty.
    ''' </summary>
    Public Sub New(ByVal allowEdit As Boolean, Optional ByVal footerText As String = "Id", Optional ByVal recordId As Integer = 0, Optional ByVal dataGrid As DevExpress.XtraGrid.GridControl = Nothing, Optional ByVal dataView As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional ByVal filterExpression As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        'xử lý
        Me._dataGrid = dataGrid
        Me._dataView = dataView
        Me._filterExpression = filterExpression
        Me._allowEdit2 = allowEdit
        Me._footerText = footerText
        Me._recordId = recordId
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose with a non-null container; the
        ' finalizer path reaches only the base call.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Dim DisplayMode As Integer = 0
    Dim _rowIndex As Integer = 0
    Public BatchNumber As Integer = 0
    Dim _activeRowIndex As Integer = 0
    Dim FirstItemId As Integer = 0
    Public FirstTag As Integer = 0
    Dim SecondItemId As Integer = 0
    Public RateIndex As Integer = 0


    Dim ThirdItemId As Integer = 0
    Public HeaderCount As Integer = 0
    Dim FourthItemId As Integer = 0
    Public FourthTag As Integer = 0

    Dim _closeRequested As Boolean = False

    Private _tableName As String = ""
    Private _formControls As New List(Of Control)
    Private _isDeleted As Boolean = False
    Private _isLoading As Boolean = True
    Private _captionEdited As Boolean = False

End Class
