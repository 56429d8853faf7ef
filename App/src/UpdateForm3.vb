' A Windows form for three jobs: backing up the application database to a chosen file, checking
' for and downloading an update package, and backing up a local attached database into a zip. Load
' checks a feature permission and pre-fills the backup path. The update handler runs in two
' phases. A database phase decrypts a stored code and passes it to a stored procedure, which
' returns a server and a download base. An HTTP phase asks that server for a package name,
' downloads it into an emptied folder, extracts it and opens the folder. Each handler shows the
' WaitForm splash and closes it again on every exit path.
Imports System.Data.SqlClient
Imports System.IO
Imports System.IO.Compression
Imports System.Net
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports Microsoft.Win32

Public Class UpdateForm3

    ''' <summary>
    ''' When feature 193 is not allowed for "pka", an error is shown and the form is closed. The
    ''' path is pre-filled only when DataAccess.IsDirty is true. Any exception goes to a ten-second
    ''' alert.
    ''' </summary>
    Private Sub mnMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            'jika permission tidak terdaftar di database Permission
            If MainMenuHelper.IsFeatureAllowed(193, "pka") = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Anda tidak memiliki akses untuk Form ") & 193 & vbCrLf & vbCrLf &
                                    "Info Teknis hub. " & AppHelper.AppInfo, TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            If DataAccess.IsDirty Then

                ' The default file name is the value from ReadSecondaryValue, an underscore,
                ' today's long date and ".bak", placed under ServerAddress.
                PathEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, DataAccess.ReadSecondaryValue() & "_" & AppHelper.GetTodayLongDate() & ".bak")

            Else
                XtraMessageBox.Show("Data Tidak Dapat Ditemukan", "Informasi")
            End If
        Catch ex As Exception
            'Jika Terjadi Error Catch Program
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the form is translated even when a check above throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub DefaultPathButton_Click(sender As Object, e As EventArgs) Handles DefaultPathButton.Click
        PathEdit.Text = AppHelper.BrowseForSaveFile("path", String.Empty)
    End Sub

    Private Sub OpenFolderButton_Click(sender As Object, e As EventArgs) Handles OpenFolderButton.Click
        ' Opens the folder that contains the entered path, not the file itself, and only when the
        ' text is not empty.
        If PathEdit.Text.Length > 0 Then Process.Start(IO.Path.GetDirectoryName(PathEdit.Text))
    End Sub

    ''' <summary>
    ''' Handles SaveButton. The path is checked before the splash is shown, so the early exit leaves
    ''' no wait form open. BACKUP DATABASE resolves the disk path on the SQL Server machine, and
    ''' INIT overwrites any backup sets already in that file.
    ''' </summary>
    Private Sub lblConfigPathSave_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try

            If PathEdit.Text.Length = 0 Then
                XtraMessageBox.Show("Path Location Tidak Boleh Kosong", "Informasi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            End If

            Using sqlConns As SqlConnection = New SqlConnection(DataAccess.ConnectionString)
                sqlConns.Open()

                ' The name of the database to back up is the same value used to build the default
                ' file name on load.
                Dim tableconf As String = DataAccess.ReadSecondaryValue()

                Dim sqlcomm As SqlCommand = New SqlCommand
                sqlcomm.CommandType = CommandType.Text
                sqlcomm.CommandText = "BACKUP DATABASE @dbName TO DISK = @diskPath WITH NOFORMAT, INIT, NAME = @dbName"
                sqlcomm.Parameters.AddWithValue("@dbName", tableconf)
                sqlcomm.Parameters.AddWithValue("@diskPath", PathEdit.Text)
                sqlcomm.Connection = sqlConns
                sqlcomm.ExecuteNonQuery()
            End Using
            ' Reached only when the backup command did not throw.
            GridHelper.ShowWarningNotice("Backup berhasil")

        Catch ex As Exception
            'Jika Terjadi Error Catch Program
            SplashScreenManager.CloseForm(False)
            ' The splash is closed before the message box so the box is not covered by the wait
            ' form.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)


        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' The button is disabled and the splash shown for the whole check. Every early Return in the
    ''' database phase re-enables the button and closes the splash itself, because that phase has no
    ''' Finally.
    ''' </summary>
    Private Sub btnConfigUpdateCheck_Click(sender As Object, e As EventArgs) Handles UpdateButton.Click
        UpdateButton.Enabled = False
        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        Dim server = String.Empty
        Dim uri = String.Empty
        Dim urlk = String.Empty
        Dim isObsolate As Boolean
        Try
            isObsolate = False

            ' Two gates run in turn: the connection test must pass, then the scalar flag "17" must
            ' be non-zero. Every other branch returns, so isObsolate is always True after this
            ' block.
            If DataAccess.TestActiveConnection(False) = True Then 'check koneksi terlebih dahulu
                If DataAccess.ExecuteScalarFlag("17") = 0 Then
                    GridHelper.ShowTimedAlert("Anda tidak terkoneksi dengan program", 10000)
                    SplashScreenManager.CloseForm(False)
                    UpdateButton.Enabled = True
                    Return
                Else
                    isObsolate = True
                End If
            Else
                GridHelper.ShowTimedAlert("Koneksi anda terputus, harap periksa koneksi anda", 10000)
                SplashScreenManager.CloseForm(False)
                UpdateButton.Enabled = True
                Return
            End If

            If isObsolate Then
                ' The machine key and the user key serve as the key inputs for AES decryption of
                ' the string read with ExecuteStringQuery. An empty string stops the check with an
                ' "invalid URL" alert.
                Dim dtnow As String = LicenseManager.ReadMachineKey()
                Dim thnnow As String = LicenseManager.ReadUserKey()

                urlk = DataAccess2.ExecuteStringQuery("vupd_2022", MainMenuHelper.DatabaseName, "35", True)

                If urlk.Length > 0 Then
                    urlk = AesCrypto.Decrypt(urlk, dtnow, thnnow, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                Else
                    GridHelper.ShowTimedAlert("Url tidak valid", 10000)
                    SplashScreenManager.CloseForm(False)
                    UpdateButton.Enabled = True
                    Return
                End If
            End If

            Dim versionUpdate = String.Empty
            ' The shared command connection is reopened before the stored procedure runs on it.
            DataAccess.ReopenConnection(DataAccess.CommandConnection)

            Dim cmdVerUpdate As New SqlCommand("mprosd", DataAccess.CommandConnection)
            cmdVerUpdate.CommandType = CommandType.StoredProcedure

            ' The decrypted code goes in as @vcode. The other four parameters are outputs read
            ' after execution.
            cmdVerUpdate.Parameters.Add("@vcode", SqlDbType.VarChar, 7)
            cmdVerUpdate.Parameters("@vcode").Value = urlk

            cmdVerUpdate.Parameters.Add("@vupd", SqlDbType.VarChar, -1)
            cmdVerUpdate.Parameters("@vupd").Direction = ParameterDirection.Output

            cmdVerUpdate.Parameters.Add("@isUpdated", SqlDbType.Bit)
            cmdVerUpdate.Parameters("@isUpdated").Direction = ParameterDirection.Output

            cmdVerUpdate.Parameters.Add("@server", SqlDbType.VarChar, 250)
            cmdVerUpdate.Parameters("@server").Direction = ParameterDirection.Output

            cmdVerUpdate.Parameters.Add("@uri", SqlDbType.VarChar, 250)
            cmdVerUpdate.Parameters("@uri").Direction = ParameterDirection.Output

            cmdVerUpdate.ExecuteNonQuery()

            ' A NULL @vupd leaves versionUpdate empty. A NULL @isUpdated cannot convert to
            ' Boolean, so it throws and ends up in the Catch below.
            If Not cmdVerUpdate.Parameters("@vupd").Value Is DBNull.Value Then versionUpdate = cmdVerUpdate.Parameters("@vupd").Value
            Dim isUpdated As Boolean
            isUpdated = cmdVerUpdate.Parameters("@isUpdated").Value
            ' The download continues only when @isUpdated is true and @vupd is empty. Any other
            ' combination is logged as no update available.
            If isUpdated = True And versionUpdate.Length = 0 Then

                ' READ DATA
                If Not cmdVerUpdate.Parameters("@server").Value Is DBNull.Value Then server = cmdVerUpdate.Parameters("@server").Value
                If Not cmdVerUpdate.Parameters("@uri").Value Is DBNull.Value Then uri = cmdVerUpdate.Parameters("@uri").Value
                ' END OF READ DATA

            Else
                SplashScreenManager.CloseForm(False)
                LogList.Items.Insert(0, "Tidak ada pembaruan yang tersedia")
                GridHelper.ShowTimedAlert("Tidak ada pembaruan yang tersedia", 10000)
                UpdateButton.Enabled = True
                Return
            End If
        Catch ex As Exception
            ' Any failure in the database phase is shown with a prefix, and the handler stops
            ' before any HTTP request.
            GridHelper.ShowTimedAlert("Terjadi Kesalahan saat perintah database: " & ex.Message.ToString, 10000)
            SplashScreenManager.CloseForm(False)
            UpdateButton.Enabled = True
            Return
        End Try
        ' Log lines are inserted at index 0 so the newest entry appears first. "Versi Terbaru: "
        ' therefore ends up above "Versi: 2022".
        LogList.Items.Insert(0, "Versi: 2022") 'Versi Update
        LogList.Items.Insert(0, "Versi Terbaru: ") 'Versi Update

        Me.Refresh()


        Try
            Dim str0 As String = String.Empty
            Dim dbName As String = DataAccess.ReadSecondaryValue()
            ' With server S, code C and database name D, the request goes to S/C/D.
            Dim pathUri As String = server & "/" & urlk & "/" & dbName

            Dim request As HttpWebRequest = WebRequest.CreateHttp(pathUri)
            Dim response As HttpWebResponse

            ' A WebException that carries a response, such as a 404, is caught so its status can
            ' be checked below. When there is no response, StatusCode throws and the outer Catch
            ' logs it.
            Try
                response = request.GetResponse
            Catch ex As WebException
                response = ex.Response
            End Try


            If response.StatusCode = HttpStatusCode.OK Then
                Dim setReceiveStream = response.GetResponseStream()
                Dim readStream As New StreamReader(setReceiveStream, System.Text.Encoding.UTF8)
                LogList.Items.Insert(0, "Connected Server Status: 200")

                Dim resData = readStream.ReadToEnd

                response.Close()
                readStream.Close()

                ' Markers in the response body pick the case. "[srv-end]" … "[end]" is only
                ' logged. "[srv]" … "[/srv]" holds the package file name. A body with neither
                ' marker does nothing more.
                If resData.Contains("[srv-end]") Then

                    Dim sec_1 = resData.ToString.IndexOf("[srv-end]")
                    Dim sec_2 = resData.ToString.IndexOf("[end]")
                    str0 = resData.Substring((sec_1 + "[srv-end]".Length), sec_2 - sec_1 - "[srv-end]".Length)
                    LogList.Items.Insert(0, "Api response: " & str0)

                ElseIf resData.Contains("[srv]") Then


                    Dim sec_1 = resData.ToString.IndexOf("[srv]")
                    Dim sec_2 = resData.ToString.IndexOf("[/srv]")
                    ' For "[srv]pkg.zip[/srv]", sec_1 is 0 and sec_2 is 12, so Substring(5,
                    ' 12-0-5) gives "pkg.zip". A missing closing marker makes the length negative,
                    ' and Substring throws.
                    str0 = resData.Substring((sec_1 + "[srv]".Length), sec_2 - sec_1 - "[srv]".Length)

                    LogList.Items.Insert(0, "Api response: " & str0)

                    Dim downloadUrl As String = AppHelper.CombineUrlSegments(uri, str0)

                    Dim temppaktd As String = DataAccess.SettingsKey.GetValue("a11018", String.Empty)
                    Dim temppak As String = DataAccess.SettingsKey.GetValue("PATH_LOCATION_TIMELESS", String.Empty)
                    If temppak = String.Empty Then
                        DataAccess.SettingsKey.SetValue("PATH_LOCATION_TIMELESS", AppHelper.CombinePathSegments(temppaktd, "TimeLess\updates"), RegistryValueKind.String)
                        temppak = AppHelper.CombinePathSegments(temppaktd, "TimeLess\updates")
                    End If

                    Dim pathdownload As String = AppHelper.CombinePathSegments(temppak, str0)

                    ' The folder is always recreated empty, and an existing one is deleted with
                    ' all its contents. This leaves no earlier files for ExtractToDirectory to
                    ' collide with, since it will not overwrite existing files.
                    If Not Directory.Exists(temppak) Then
                        LogList.Items.Insert(0, TranslationModule.Translate("Create Folder ") & temppak)
                        Directory.CreateDirectory(temppak)
                    Else
                        LogList.Items.Insert(0, TranslationModule.Translate("Found Folder ") & temppak) 'File Path
                        Directory.Delete(temppak, True)
                        LogList.Items.Insert(0, TranslationModule.Translate("Create Folder ") & temppak) 'File Path
                        Directory.CreateDirectory(temppak)
                    End If


                    LogList.Items.Insert(0, TranslationModule.Translate("Setup file: ") & pathdownload)

                    ' The splash closes before the download, which reports progress through
                    ' ProgressBar, StatusLabel and HiddenLabel.
                    SplashScreenManager.CloseForm(False)


                    If FileDownloader.DownloadFile(downloadUrl, pathdownload, ProgressBar, StatusLabel, HiddenLabel, True, False) = True Then
                        LogList.Items.Insert(0, TranslationModule.Translate("Download Install Setup File ") & pathdownload)
                        LogList.Items.Insert(0, TranslationModule.Translate("Extracting Setup") & pathdownload) 'File Path
                        ' The archive is extracted into the same folder that holds it, and that
                        ' folder is then opened in the shell.
                        ZipFile.ExtractToDirectory(pathdownload, temppak)
                        LogList.Items.Insert(0, TranslationModule.Translate("Config Updates"))
                        Process.Start(temppak)
                    Else
                        LogList.Items.Insert(0, TranslationModule.Translate("Failed Download Install Setup File"))

                    End If


                End If
            Else
                ' Any status other than 200 is only logged, and the response is released.
                LogList.Items.Insert(0, "Error Server Issue")
                response.Close()

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

            LogList.Items.Insert(0, ex.Message.ToString)
        Finally
            ' Whatever happens in the HTTP phase, the splash is closed and the button re-enabled
            ' here.
            SplashScreenManager.CloseForm(False)
            UpdateButton.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Attaches db_update.mdf from a fixed folder through a SQL Express user instance and backs up
    ''' the database named "updater". The backup file is named "updater_", then the time in
    ''' yyyyMMdd_HHmmss format, then ".bak". The zip gets the same path with ".zip" appended.
    ''' </summary>
    Private Sub SyncButton_Click(sender As Object, e As EventArgs) Handles SyncButton.Click
        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        Dim pathAplikasi As String = "updater"
        Dim config As String = "Data Source=.\SQLEXPRESS;AttachDbFilename=C:\TimeLess\Apps\" & pathAplikasi & "\db_update.mdf;Integrated Security=True;Connect Timeout=30;User Instance=True"

        Try
            Using sqlConn As SqlConnection = New SqlConnection(config)
                sqlConn.Open()

                Dim backupFolder As String = "C:\TimeLess\Backup"
                Dim backupName As String = pathAplikasi & "_" & Format(Now, "yyyyMMdd_HHmmss") & ".bak"
                Dim backupFile As String = AppHelper.CombinePathSegments(backupFolder, backupName)
                Dim zipFile As String = AppHelper.CombinePathSegments(backupFolder, backupName) & ".zip"

                Dim sqlcomm As SqlCommand = New SqlCommand
                sqlcomm.CommandType = CommandType.Text
                sqlcomm.CommandText = "BACKUP DATABASE @dbName TO DISK = @diskPath WITH NOFORMAT, INIT, NAME = @dbName"
                sqlcomm.Parameters.AddWithValue("@dbName", pathAplikasi)
                sqlcomm.Parameters.AddWithValue("@diskPath", backupFile)
                sqlcomm.Connection = sqlConn
                sqlcomm.ExecuteNonQuery()

                ' Polls every 300 ms until the backup file exists before zipping it.
                While Not File.Exists(backupFile)
                    System.Threading.Thread.Sleep(300)
                End While

                ' The result of CreateZipWithFile is converted with CBool, and the "Aman" alert
                ' appears only when it is true.
                If CBool(ArchiveService.CreateZipWithFile(backupFile, zipFile)) Then
                    GridHelper.ShowErrorAlert("Aman", 5000)
                End If

            End Using
        Catch ex As Exception
            ' Connection, backup and zip errors are all shown in one message box, and Finally
            ' closes the splash afterwards.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Informasi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub


End Class
