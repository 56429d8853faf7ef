''' <summary>
''' A record list opened from the main window and EntryEditorForm3. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class GridDataForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(ByVal keyField As String, ByVal caption As String, ByVal focusValue As String, ByVal showFindPanel As Boolean, ByVal showAutoFilter As Boolean, ByVal extraOption As Boolean, ByVal lookUp As DevExpress.XtraEditors.LookUpEdit, ByVal repositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit, ByVal loadNow As Boolean)
        Name = NameOf(GridDataForm2)
        Text = If(String.IsNullOrEmpty(caption), NameOf(GridDataForm2), caption)
    End Sub
End Class
