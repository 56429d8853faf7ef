''' <summary>
''' Deletes files in one folder whose last write time is older than a given number of days,
''' returning False if the folder is missing or any step throws.
''' </summary>
Public NotInheritable Class FileCleaner
    Public Shared Function DeleteOldFiles(folderPath As String, days As Integer) As Boolean
        Try
            If IO.Directory.Exists(folderPath) = False Then
                Return False
            End If
            Dim OldFolder As New IO.DirectoryInfo(folderPath)
            ' Only files directly in the folder are checked; subfolders are left alone.
            Dim Files() As IO.FileInfo = OldFolder.GetFiles()
            Dim fileIndex As Integer = 0
            While (fileIndex < Files.Length)
                Dim currentFile As IO.FileInfo = Files(fileIndex)
                ' With days = 7 the cutoff is now minus 7 days; a negative days pushes the cutoff
                ' into the future.
                If currentFile.LastWriteTime < DateTime.Now.AddDays((days * -1)) Then
                    currentFile.Delete()
                End If
                fileIndex = (fileIndex + 1)
            End While
            Return True
        Catch
            Return False
        End Try
    End Function
End Class
