''' <summary>
''' The row picker that RecordListForm12 opens over an import table. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class RowPickerForm
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(ByVal table As DataTable, ByVal formWidth As Integer, ByVal formHeight As Integer, ByVal query As String, ByVal filters As Object, ByVal filterType As String, ByVal ParamArray options() As Object)
        Name = NameOf(RowPickerForm)
        Text = NameOf(RowPickerForm)
    End Sub
End Class
