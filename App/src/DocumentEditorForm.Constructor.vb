Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views

Partial Public NotInheritable Class DocumentEditorForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms

    Private _lastSavedText As String = String.Empty

    ''' <summary>
    ''' Nothing as the default for an Integer or Boolean means 0 and False, so an omitted row handle
    ''' selects row 0 and search stays off. An omitted fileFilter becomes "Id".
    ''' </summary>
    Public Sub New(Optional ByVal gridView As Grid.GridView = Nothing, Optional ByVal columnName As String = "", Optional ByVal rowHandle As Integer = Nothing,
                   Optional ByVal isSearchActive As Boolean = Nothing, Optional ByVal memoEdit As MemoEdit = Nothing, Optional ByVal statusText As String = "",
                   Optional ByVal fieldName As String = "", Optional ByVal fileFilter As String = "Id", Optional ByVal keyHandle As Integer = 0,
                   Optional ByVal lastSavedText As String = "")

        ' El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        _gridView = gridView
        _columnName = columnName
        _rowHandle = rowHandle
        _isSearchActive = isSearchActive
        _memoEdit = memoEdit
        _lastSavedText = lastSavedText
        _statusText = statusText
        _fieldName = fieldName
        _fileFilter = fileFilter
        _keyHandle = keyHandle

    End Sub

    'Descartar invocaciones a métodos y otras expresiones, liberar todos los recursos utilizados
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer, and only if
        ' the designer created a container.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base form is disposed in every case, even when there are no components.
        MyBase.Dispose(disposing)
    End Sub

End Class
