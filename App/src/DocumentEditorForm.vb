Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class DocumentEditorForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Windows Form Designer tarafından gerekli
    Private _components As System.ComponentModel.IContainer
    ' The button whose name keys the owned search window; no piece declares it, and the designer does
    ' not place it.
    Friend WithEvents btnQRResim As New DevExpress.XtraEditors.SimpleButton With {.Name = NameOf(btnQRResim)}


    'Liste Sorgu
    Dim _commandText As String
    ''' <summary>
    ''' This field is not declared WithEvents, so Handles clauses cannot target it. Handlers must be
    ''' attached with AddHandler and detached with RemoveHandler. Until they are removed, the grid's
    ''' events keep a reference to this form alive.
    ''' </summary>
    Dim _gridView As GridView
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. Code that reads this before it is
    ''' assigned must allow for Nothing.
    ''' </summary>
    Dim _columnName As String
    ''' <summary>
    ''' A GridView row handle is a position in the view's current sort, filter and grouping order,
    ''' not an index into the data source. A stored handle can point at a different row once any of
    ''' those change. Negative handles belong to group rows or special rows. Because an Integer
    ''' field starts at 0, and 0 is the handle of the first data row, an unassigned value cannot be
    ''' told apart from "first row".
    ''' </summary>
    Dim _rowHandle As Integer
    ''' <summary>
    ''' Boolean fields start as False, so a search counts as inactive until something sets this
    ''' field.
    ''' </summary>
    Dim _isSearchActive As Boolean

    'Edit - New
    Dim _memoEdit As MemoEdit
    Dim _statusText As String
    Dim _fieldName As String
    Dim _fileFilter As String
    ''' <summary>
    ''' This field starts at 0 until assigned, so a 0 cannot be told apart from a value that was
    ''' never set.
    ''' </summary>
    Dim _keyHandle As Integer

End Class
