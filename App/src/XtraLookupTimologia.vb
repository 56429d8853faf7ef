''' <summary>
''' The invoice lookup that RecordEditForm5's bar shows. Its code is not in the source: this is the plainest form its caller needs.
''' </summary>
Public NotInheritable Class XtraLookupTimologia
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Name = NameOf(XtraLookupTimologia)
        Text = NameOf(XtraLookupTimologia)
    End Sub
End Class
