''' <summary>
''' A record list opened from the main window and EditorForm3. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class RecordGridForm39
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(ByVal keyField As String, ByVal caption As String, ByVal filterText As String, ByVal focusValue As String, ByVal showFindPanel As Boolean, ByVal showAutoFilter As Boolean, ByVal extraOption As Boolean, ByVal lookUp As DevExpress.XtraEditors.LookUpEdit, ByVal repositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
        Name = NameOf(RecordGridForm39)
        Text = If(String.IsNullOrEmpty(caption), NameOf(RecordGridForm39), caption)
    End Sub
End Class
