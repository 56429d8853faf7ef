''' <summary>
''' A record list opened from the main window and MainForm9. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class InvoiceListForm
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(ByVal keyField As String, ByVal caption As String, ByVal focusValue As String, ByVal showFindPanel As Boolean, ByVal showAutoFilter As Boolean, ByVal extraOption As Boolean, ByVal lookUp As DevExpress.XtraEditors.LookUpEdit)
        Name = NameOf(InvoiceListForm)
        Text = If(String.IsNullOrEmpty(caption), NameOf(InvoiceListForm), caption)
    End Sub
End Class
