''' <summary>
''' The server-instance list that BackupForm2 opens. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class InstanceSelectorForm
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Name = NameOf(InstanceSelectorForm)
        Text = NameOf(InstanceSelectorForm)
    End Sub
End Class
