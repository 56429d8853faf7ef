''' <summary>
''' The service window that BackupForm2 opens. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class ServiceForm
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Name = NameOf(ServiceForm)
        Text = NameOf(ServiceForm)
    End Sub
End Class
