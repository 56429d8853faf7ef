''' <summary>
''' A record list opened from the main window. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class DataGridForm34
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(ByVal keyField As String, ByVal caption As String, ByVal focusValue As String, ByVal showFindPanel As Boolean, ByVal showAutoFilter As Boolean, ByVal extraOption As Boolean, ByVal lookUp As DevExpress.XtraEditors.LookUpEdit)
        Name = NameOf(DataGridForm34)
        Text = If(String.IsNullOrEmpty(caption), NameOf(DataGridForm34), caption)
    End Sub
End Class
