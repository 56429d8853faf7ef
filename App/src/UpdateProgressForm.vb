' Downloads each package listed in PaymentGateway2.Entries into a temporary folder under the
' startup path, extracts it there with overwrite, and then deletes the archive. StartButton_Click
' drives the whole run, and the Load handler always calls it directly. Results are inserted at the
' top of LogList, so the newest entry shows first. When isload is True, the form closes once the
' run ends.
Imports System.IO
Imports System.IO.Compression

Public NotInheritable Class UpdateProgressForm
    ''' <param name="isload">是否执行load事件，如果手工执行点击事件，则=false</param>
    Public Sub New(Optional ByVal isload As Boolean = True)

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        _isload = isload
    End Sub
    ''' <summary>
    ''' When True, Finally closes the form after every run, whether it succeeded or failed.
    ''' </summary>
    Dim _isload As Boolean
    Private Sub StartButton_Click(sender As Object, e As EventArgs) Handles StartButton.Click
        Try
            StartButton.Enabled = False

            Dim setp3 As String = AppHelper.CombinePathSegments(Application.StartupPath, "kmesuptemp")
            If Not IO.Directory.Exists(setp3) Then IO.Directory.CreateDirectory(setp3)


            '先下载主程序、数据库脚本、启动程序的包，再解压

            For Each _file As PaymentGateway2.GridRow In PaymentGateway2.Entries
                ' The package is fetched from _referenceOne and saved under the name
                ' _referenceTwo.
                Dim down_zippath As String = AppHelper.CombinePathSegments(setp3, _file._referenceTwo)
                If FileDownloader.DownloadFile(_file._referenceOne, down_zippath, ProgressBar, StatusLabel, DetailLabel, True, False) Then

                    LogList.Items.Insert(0, "重新下载成功" & down_zippath)
                    ExtractZipOverwrite(down_zippath, setp3)
                    LogList.Items.Insert(0, "解压成功!" & down_zippath)

                    ' A failed delete is ignored, so a leftover archive does not stop the next
                    ' entry.
                    Try
                        My.Computer.FileSystem.DeleteFile(down_zippath)
                        LogList.Items.Insert(0, "删除下载包成功" & down_zippath)
                    Catch ex2 As Exception
                    End Try
                Else
                    LogList.Items.Insert(0, "重新下载还失败!请重新尝试")
                End If

            Next

            LogList.Items.Insert(0, "解压完成！")
        Catch ex As Exception
            ' Any exception ends the loop, and the remaining entries are not downloaded.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            LogList.Items.Insert(0, ex.Message.ToString)
        Finally
            StartButton.Enabled = True
            If _isload Then Me.Close()
        End Try
    End Sub
    Private Shared Sub ExtractZipOverwrite(zipPath As String, destDir As String)
        Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
            For Each entry As ZipArchiveEntry In archive.Entries
                ' Entries are checked one at a time, so a rejected entry throws after earlier
                ' entries are already written.
                If Not ArchiveService.IsInsideFolder(destDir, entry.FullName) Then
                    Throw New IOException(entry.FullName)
                End If
                Dim target As String = Path.GetFullPath(Path.Combine(destDir, entry.FullName))
                ' An entry with an empty Name is a folder, so only the directory is created.
                If String.IsNullOrEmpty(entry.Name) Then
                    Directory.CreateDirectory(target)
                Else
                    Directory.CreateDirectory(Path.GetDirectoryName(target))
                    entry.ExtractToFile(target, True)
                End If
            Next
        End Using
    End Sub
    Private Sub Form_one_key_upgrade_Load(sender As Object, e As EventArgs) Handles Me.Load
        StartButton_Click(Nothing, Nothing)
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
End Class
