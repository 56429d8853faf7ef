' A lookup dialog on a DevExpress form that keeps the settings passed at construction: edit
' permission, a column name, a starting index, an optional grid control and view, and filter text.
' The constructor runs InitializeComponent first and then stores these values for later use.
Imports System.ComponentModel
Imports WinSCP
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.DXErrorProvider

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class LookupForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer


    Private _allowEdit As Boolean
    Private _gridControl As DevExpress.XtraGrid.GridControl
    Private _gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private _filterText As String
    ''' <summary>
    ''' Field initializers like this run before the constructor body, so this value is set before
    ''' InitializeComponent is called.
    ''' </summary>
    Private _baseText As String = CallerVerifier.GetString2(-1144341627)
    Private _columnLists As New ProcessingState.ColumnLists
    Private _controls As New List(Of Control)
    Private _firstValue, _secondValue, _thirdValue As String
    Private _currentIndex As Integer
    Private _pendingNames As New List(Of String)
    Private _rowCount As Integer
    Private _columnName As String

    ''' <summary>
    ''' A caller passing only allowEdit gets column "Id", index 0, no grid or view, and an empty
    ''' filter.
    ''' </summary>
    Public Sub New(ByVal allowEdit As Boolean, Optional ByVal columnName As String = "Id", Optional ByVal currentIndex As Integer = 0, Optional ByVal grid As DevExpress.XtraGrid.GridControl = Nothing, Optional ByVal view As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional ByVal filterText As String = "")
        InitializeComponent()
        ' The grid and view are stored as given and stay Nothing when the defaults are used.
        _gridControl = grid
        _gridView = view
        _filterText = filterText
        _allowEdit = allowEdit
        _columnName = columnName
        _currentIndex = currentIndex
    End Sub

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only when disposing is True and the container exists.
        If disposing Then
            If Not (_components Is Nothing) Then
                _components.Dispose()
            End If
        End If
        ' Base disposal runs in every case, after the container has been released.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
