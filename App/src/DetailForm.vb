''' <summary>
''' The details of one record, opened from EntryEditorForm3. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class DetailForm
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(Optional ByVal recordId As Integer = 0)
        Name = NameOf(DetailForm)
        Text = NameOf(DetailForm)
    End Sub
End Class
