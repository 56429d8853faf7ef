''' <summary>
''' The query grid that FormLauncher opens for a source; ServiceRegistry holds it. Its code is not in the source: this is the plainest form its callers need, so RefreshList does nothing.
''' </summary>
Public NotInheritable Class RecordGridForm26
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub RefreshList(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Public Sub New(ByVal query As String, ByVal caption As String, ByVal formWidth As Integer, ByVal formHeight As Integer, ByVal layoutKey As String, ByVal sourceName As String, ByVal ParamArray options() As Boolean)
        Name = NameOf(RecordGridForm26)
        Text = If(String.IsNullOrEmpty(caption), NameOf(RecordGridForm26), caption)
    End Sub
End Class
