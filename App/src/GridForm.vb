''' <summary>
''' The query grid that FormLauncher opens for a chart source. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class GridForm
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(ByVal query As String, ByVal caption As String, ByVal formWidth As Integer, ByVal formHeight As Integer, ByVal layoutKey As String, ByVal sourceName As String, ByVal ParamArray options() As Boolean)
        Name = NameOf(GridForm)
        Text = If(String.IsNullOrEmpty(caption), NameOf(GridForm), caption)
    End Sub
End Class
