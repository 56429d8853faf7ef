''' <summary>
''' A record list with a detail grid, opened from the main window and lookups; ServiceRegistry slot 57 holds it. Its code is not in the source: this is the plainest form its callers need, so its methods do nothing.
''' </summary>
Public NotInheritable Class LookupGridForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView

    Public Function DataView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return DetailGridView
    End Function

    Public Sub AddStatusEditor()
    End Sub

    Public Sub LoadSelectedId()
    End Sub

    Public Sub ReloadData()
    End Sub

    Public Sub StatusbarXtraFormGridUpdate()
    End Sub

    Public Sub New(ByVal keyField As String, ByVal caption As String, ByVal focusValue As String, ByVal showFindPanel As Boolean, ByVal showAutoFilter As Boolean, ByVal extraOption As Boolean, ByVal lookUp As DevExpress.XtraEditors.LookUpEdit)
        Name = NameOf(LookupGridForm)
        Text = If(String.IsNullOrEmpty(caption), NameOf(LookupGridForm), caption)
        DetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
    End Sub
End Class
