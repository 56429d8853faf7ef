''' <summary>
''' A record list opened from the main window. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class EditorForm
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(ByVal keyField As String, ByVal caption As String, ByVal filterText As String, ByVal focusValue As String, ByVal showFindPanel As Boolean, ByVal showAutoFilter As Boolean, ByVal extraOption As Boolean, ByVal lookUp As DevExpress.XtraEditors.LookUpEdit, ByVal repositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
        Name = NameOf(EditorForm)
        Text = If(String.IsNullOrEmpty(caption), NameOf(EditorForm), caption)
    End Sub
End Class
