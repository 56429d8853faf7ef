''' <summary>
''' The backup-file list that BackupForm2 opens. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class BackupFilesForm
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        Name = NameOf(BackupFilesForm)
        Text = NameOf(BackupFilesForm)
    End Sub
End Class
