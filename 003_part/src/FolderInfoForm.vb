''' <summary>
''' The folder details that FileListForm opens for the selected folder. Its code is not in the source: this is the plainest form its callers need.
''' </summary>
Public NotInheritable Class FolderInfoForm
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New(ByVal folderName As String)
        Name = NameOf(FolderInfoForm)
        Text = folderName
    End Sub
End Class
