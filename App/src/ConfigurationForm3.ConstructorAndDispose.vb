' A DevExpress form's constructor stores an optional grid control, grid view, page key and
' selection limits in fields that the class's other members use, and Dispose releases the designer
' component container before base disposal.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class ConfigurationForm3
    Inherits DevExpress.XtraEditors.XtraForm

    Private _caption As String = CallerVerifier.GetString2(-1144281412)
    Private _controls As New List(Of Control)
    Private _keys As New List(Of String)

    ''' <summary>
    ''' InitializeComponent runs first, so the designer controls exist before any field is set; the
    ''' keyColumn argument is stored in _currentUser.
    ''' </summary>
    Public Sub New(allowMultiple As Boolean, limit As Integer, Optional keyColumn As String = "Id", Optional pageIndex As Integer = 0, Optional gridControl As GridControl = Nothing, Optional gridView As GridView = Nothing, Optional pageKey As String = "")
        InitializeComponent()
        _gridControl = gridControl
        _gridView = gridView
        _currentPageKey = pageKey
        _allowMultiple = allowMultiple
        _limit = limit
        _currentUser = keyColumn
        _pageIndex = pageIndex
    End Sub

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' _components is checked for Nothing first and disposed only when disposing is True.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
