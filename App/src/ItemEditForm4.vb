''' <summary>
''' The button editor that EntryListForm opens for a layout button; ServiceRegistry holds it. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class ItemEditForm4
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(ByVal caption As String, ByVal button As DevExpress.XtraEditors.SimpleButton, ByVal index As Integer, ByVal mode As Integer)
        Name = NameOf(ItemEditForm4)
        Text = If(String.IsNullOrEmpty(caption), NameOf(ItemEditForm4), caption)
    End Sub
End Class
