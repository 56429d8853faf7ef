''' <summary>
''' The pending-order list that MainForm2 opens with F11. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class FormPendingOrder
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Name = NameOf(FormPendingOrder)
        Text = NameOf(FormPendingOrder)
    End Sub
End Class
