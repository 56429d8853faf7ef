''' <summary>
''' The bill list that RecordEditForm5's bar shows. Its code is not in the source: this is the plainest form its caller needs.
''' </summary>
Public NotInheritable Class XtraBillDDDList
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Name = NameOf(XtraBillDDDList)
        Text = NameOf(XtraBillDDDList)
    End Sub
End Class
