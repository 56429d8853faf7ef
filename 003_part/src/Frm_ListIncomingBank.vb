''' <summary>
''' The incoming-bank list that MainForm4 opens. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class Frm_ListIncomingBank
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Name = NameOf(Frm_ListIncomingBank)
        Text = NameOf(Frm_ListIncomingBank)
    End Sub
End Class
