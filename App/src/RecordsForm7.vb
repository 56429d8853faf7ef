''' <summary>
''' The record list of one record, opened from DataEntryForm2 and RecordDetailForm2. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class RecordsForm7
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(ByVal keyField As String, ByVal caption As String, ByVal recordId As Integer, ByVal showFindPanel As Boolean, ByVal showAutoFilter As Boolean, ByVal extraOption As Boolean, ByVal lookUp As DevExpress.XtraEditors.LookUpEdit, ByVal status As String, ByVal fromDate As Object)
        Name = NameOf(RecordsForm7)
        Text = If(String.IsNullOrEmpty(caption), NameOf(RecordsForm7), caption)
    End Sub
End Class
