Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns

Partial Public NotInheritable Class DataEntryForm6
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private _pendingText As String = String.Empty
    Private _intList As New List(Of Integer)
    Private _itemNames As New List(Of String)
    Private _textEdits As New List(Of TextEdit)
    Private _countValue As Integer = 1

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only dispose managed components on an explicit Dispose call; _components is Nothing
        ' unless something assigns it.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Base disposal runs whether or not disposing is true.
        MyBase.Dispose(disposing)
    End Sub

End Class
