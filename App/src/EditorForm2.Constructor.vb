' Holds the form's table name, column lists and control and string lists, builds the form's
' controls when constructed, and releases its component container when disposed.
Partial Public NotInheritable Class EditorForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Private TableName As String = CallerVerifier.GetString2(-1144329556)
    Private TableColumns As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    Private _controls As List(Of Control) = New List(Of Control)
    Private _items As List(Of String) = New List(Of String)

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only when disposing is True, meaning Dispose was called
        ' from code, and never on the finalizer path.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
