''' <summary>
''' A record list for one record, opened from DataEntryForm5. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class DataGridForm22
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(ByVal recordId As Integer, ByVal keyField As String, ByVal caption As String, ByVal focusValue As String, ByVal showFindPanel As Boolean, ByVal showAutoFilter As Boolean, ByVal extraOption As Boolean, ByVal lookUp As DevExpress.XtraEditors.LookUpEdit)
        Name = NameOf(DataGridForm22)
        Text = If(String.IsNullOrEmpty(caption), NameOf(DataGridForm22), caption)
    End Sub
End Class
