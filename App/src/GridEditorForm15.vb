''' <summary>
''' A record list opened from the main window; ServiceRegistry holds it. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class GridEditorForm15
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView

    Public Function GetMainView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return MainView
    End Function

    Public Sub New(ByVal keyField As String, ByVal caption As String, ByVal focusValue As String, ByVal showFindPanel As Boolean, ByVal showAutoFilter As Boolean, ByVal extraOption As Boolean, ByVal lookUp As DevExpress.XtraEditors.LookUpEdit, ByVal repositoryLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
        Name = NameOf(GridEditorForm15)
        Text = If(String.IsNullOrEmpty(caption), NameOf(GridEditorForm15), caption)
        MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
    End Sub
End Class
