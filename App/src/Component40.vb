''' <summary>
''' The search window that ServiceRegistry holds. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class Component40
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents InputEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchTextBox As DevExpress.XtraEditors.TextEdit

    Public Function GetInputEdit() As DevExpress.XtraEditors.TextEdit
        Return InputEdit
    End Function

    Public Function GetSearchTextBox() As DevExpress.XtraEditors.TextEdit
        Return SearchTextBox
    End Function

    Public Sub New()
        Name = NameOf(Component40)
        Text = NameOf(Component40)
        InputEdit = New DevExpress.XtraEditors.TextEdit()
        SearchTextBox = New DevExpress.XtraEditors.TextEdit()
        ServiceRegistry.SetComponent40(Me)
    End Sub
End Class
