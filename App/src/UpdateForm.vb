' Checks a database-backed update service for a newer release and, once the user confirms,
' downloads, unpacks and launches the update before shutting the application down. Form load runs
' license and feature checks and then calls LoadUpdateInfo. That method verifies the connection,
' reads the license serial and running version, and calls the sp_checkUpdate stored procedure,
' whose output parameters fill the form-level fields. InstallUpdate reads those fields later, so
' it depends on a successful check having run first. Separate buttons exchange an archive with an
' FTP server, and owner-draw handlers give the log list wrapped, variable-height rows.
Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils.Text
Imports System.Net
Imports Ionic.Zip
Imports DevExpress.Utils
Imports FluentFTP
Imports Microsoft.Win32
Imports System.Security.AccessControl

Public Class UpdateForm

    Dim Current_Version As String = String.Empty

    Dim Latest_Version As String = String.Empty

    ''' <summary>
    ''' Set to True only when ExecuteScalarFlag returns a nonzero value, and never reset, so it
    ''' stays True across later rechecks.
    ''' </summary>
    Dim CheckServer As Boolean = False

    ''' <summary>
    ''' Base directory read from settings; install paths, the extraction target and the launched
    ''' executable are all built under it.
    ''' </summary>
    Dim downloadFileName As String

    Dim installExe As Integer = 0

    Dim errorMsg As String = String.Empty

    Dim successMsg As String = String.Empty

    Dim downloadLastHistory As String = String.Empty

    Dim versionString As String = String.Empty

    Dim checkCopy As Integer = 0

    Dim downloadStatus As String

    ''' <summary>
    ''' Folder the archive is downloaded and extracted into; it is deleted and recreated on every
    ''' install.
    ''' </summary>
    Dim DownloadDefaultPath As String

    Dim downloadFullPath As String

    Dim versionName As String

    Dim UpdateVersion As String

    Dim dateVersion As String = String.Empty

    Dim serverVersion As String = String.Empty

    ''' <summary>
    ''' Checks the connection and the computer match, gathers both version strings, runs
    ''' sp_checkUpdate and copies its outputs into the form fields and labels. It also closes the
    ''' form when the server's latest version is newer than the running one. Any exception is shown
    ''' in a message box.
    ''' </summary>
    Private Sub LoadUpdateInfo()

        Try

            ' When the connection test fails, installing is disabled and nothing else runs.
            If DataAccess.TestActiveConnection(False) = True Then

                ' A zero flag means the computer information did not match, so the splash screen
                ' is closed before the error is shown.
                If DataAccess.ExecuteScalarFlag("") = 0 Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate("Computer Information is not matched. Please Try Again, this software is limited to one computer only!"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                Else
                    CheckServer = True
                End If

            Else
                ButtonInstall.Enabled = False
                XtraMessageBox.Show(TranslationModule.Translate("No Internet Connection!"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            If CheckServer = True Then

                Current_Version = LicenseManager.ReadLicenseSerial()
                ' An empty serial stops the check before the stored procedure is called.
                If Current_Version.Length > 0 Then

                    Latest_Version = AppHost.ProductInfo.Info.Version.ToString()
                    If Latest_Version.Length = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate("No Running Version!"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    Else
                        Latest_Version = CStr(LicenseManager.TrimVersionSuffix(Latest_Version))
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("No Retrieve Version Name From Server!"), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If

            End If

            ' An online activation attempt runs first, and the shared command connection is
            ' reopened before the stored procedure uses it.
            LicenseManager.TryActivateOnline(False, False)
            DataAccess.ReopenConnection(DataAccess.CommandConnection)

            Dim cmd As New SqlClient.SqlCommand("sp_checkUpdate", DataAccess.CommandConnection)
            cmd.CommandType = CommandType.StoredProcedure

            cmd.Parameters.Add("@current_version", SqlDbType.VarChar, 7)
            cmd.Parameters("@current_version").Value = CStr(Current_Version)

            cmd.Parameters.Add("@new_version", SqlDbType.VarChar, 10)
            cmd.Parameters("@new_version").Value = CStr(Latest_Version)

            cmd.Parameters.Add("@status_bit", SqlDbType.Int)
            ' The status bit is always sent as 1; every parameter after it is an output filled by
            ' the procedure.
            cmd.Parameters("@status_bit").Value = CInt(1)

            cmd.Parameters.Add("@latest_query", SqlDbType.Int)
            cmd.Parameters("@latest_query").Direction = ParameterDirection.Output

            cmd.Parameters.Add("@error_desc", SqlDbType.VarChar, -1)
            cmd.Parameters("@error_desc").Direction = ParameterDirection.Output

            cmd.Parameters.Add("@output_desc", SqlDbType.VarChar, 100)
            cmd.Parameters("@output_desc").Direction = ParameterDirection.Output

            cmd.Parameters.Add("@details_desc", SqlDbType.VarChar, -1)
            cmd.Parameters("@details_desc").Direction = ParameterDirection.Output

            cmd.Parameters.Add("@date_desc", SqlDbType.VarChar, 12)
            cmd.Parameters("@date_desc").Direction = ParameterDirection.Output

            cmd.Parameters.Add("@latest_version", SqlDbType.VarChar, 12)
            cmd.Parameters("@latest_version").Direction = ParameterDirection.Output

            cmd.ExecuteNonQuery()

            ' Each output is copied only when it is not DBNull, so a null output leaves the
            ' field's value from an earlier check in place.
            If (cmd.Parameters("@latest_query").Value IsNot DBNull.Value) Then
                installExe = CInt(cmd.Parameters("@latest_query").Value)
            End If

            ' With no install available, the procedure's error text is shown and the method ends
            ' before any label is updated.
            If installExe = 0 Then

                If (cmd.Parameters("@error_desc").Value IsNot DBNull.Value) Then
                    errorMsg = CStr(cmd.Parameters("@error_desc").Value)
                End If

                XtraMessageBox.Show(errorMsg, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                GroupMain.Visible = False
                ButtonInstall.Enabled = False
                Return

            End If

            If (cmd.Parameters("@output_desc").Value IsNot DBNull.Value) Then
                successMsg = CStr(cmd.Parameters("@output_desc").Value)
            End If

            If (cmd.Parameters("@details_desc").Value IsNot DBNull.Value) Then
                downloadLastHistory = CStr(cmd.Parameters("@details_desc").Value)
            End If

            If (cmd.Parameters("@date_desc").Value IsNot DBNull.Value) Then
                dateVersion = CStr(cmd.Parameters("@date_desc").Value)
            End If

            If (cmd.Parameters("@latest_version").Value IsNot DBNull.Value) Then
                serverVersion = CStr(cmd.Parameters("@latest_version").Value)
            End If

            LabelServerVersion.Text = serverVersion
            LabelInstalledVersion.Text = AppHost.ProductInfo.Info.Version.ToString()

            ' Substring(0, 2) throws on strings shorter than two characters, and the outer Catch
            ' reports that exception. Example: serverVersion "24.1.3" and dateVersion "24.0.9"
            ' share "24", so the label shows "24.1.3".
            Dim SplitDateNew = serverVersion.Substring(0, 2)
            Dim SplitDateLatest = dateVersion.Substring(0, 2)

            If CStr(SplitDateNew).Equals(CStr(SplitDateLatest)) Then
                dateVersion = serverVersion
                LabelLatestVersion.Text = serverVersion
            End If
            ' When the prefixes matched, dateVersion was already replaced with serverVersion, so
            ' this line and the one inside the If set the same text.
            LabelLatestVersion.Text = dateVersion

            downloadLastHistory = String.Concat(downloadLastHistory, Latest_Version, "")

            GroupMain.Visible = True
            ButtonInstall.Enabled = True

            ' Both sides are trimmed the same way so the numeric comparison is not affected by
            ' suffixes.
            Dim Version_Current As String = CStr(LicenseManager.TrimVersionSuffix(AppHost.ProductInfo.Info.Version.ToString()))
            dateVersion = CStr(LicenseManager.TrimVersionSuffix(LabelLatestVersion.Text))

            ' Example: label "24.2" against running "24.1" compares 2 with 1 and returns a
            ' positive value, so the message is shown, the other form opens and this one closes.
            If CompareVersionText(dateVersion, Version_Current) > 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Failed/Error!") & Environment.NewLine & TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Information)
                AppHost.AppHost.coqf().Show(AppHost.AppHost.cotd())
                Me.Close()
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Compares dot-separated versions segment by segment as integers and returns the sign of the
    ''' first difference. A missing or non-numeric segment counts as 0. Examples: "1.10" against
    ''' "1.9" gives 1 because 10 &gt; 9, and "2.0" against "2" gives 0.
    ''' </summary>
    Private Function CompareVersionText(ByVal a As String, ByVal b As String) As Integer
        Dim pa As String() = a.Split("."c)
        Dim pb As String() = b.Split("."c)
        For i As Integer = 0 To Math.Max(pa.Length, pb.Length) - 1
            Dim na As Integer = 0
            Dim nb As Integer = 0
            If i < pa.Length Then Integer.TryParse(pa(i), na)
            If i < pb.Length Then Integer.TryParse(pb(i), nb)
            If na <> nb Then Return na.CompareTo(nb)
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Builds a confirmation message that includes the server address. Only Yes starts
    ''' InstallUpdate; No, Cancel and any exception leave the form unchanged.
    ''' </summary>
    Private Sub ConfirmInstall()

        Try

            Dim DownloadMessage As String = TranslationModule.Translate("") & Environment.NewLine
            DownloadMessage &= TranslationModule.Translate("") & Environment.NewLine
            DownloadMessage &= TranslationModule.Translate("") & "" & MainMenuHelper.ServerAddress & ""
            DownloadMessage &= TranslationModule.Translate("") & Environment.NewLine
            DownloadMessage &= TranslationModule.Translate("") & Environment.NewLine
            DownloadMessage &= TranslationModule.Translate("")

            Dim result As DialogResult = XtraMessageBox.Show(DownloadMessage, TranslationModule.Translate(""), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If result = DialogResult.Yes Then
                InstallUpdate()
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Prepares a clean download folder, downloads the archive named by successMsg from the base
    ''' address, extracts it (with a fallback), launches the installer and shuts the application
    ''' down. Failures are logged to the list and shown as a ten-second alert.
    ''' </summary>
    Private Sub InstallUpdate()

        Try
            downloadFileName = CStr(DataAccess.SettingsKey.GetValue("", String.Empty))
            DownloadDefaultPath = CStr(DataAccess.SettingsKey.GetValue("", String.Empty))

            ' When no download folder is stored, one is derived from downloadFileName and saved to
            ' settings so later runs reuse it.
            If (DownloadDefaultPath = String.Empty) Then
                DataAccess.SettingsKey.SetValue("", AppHelper.CombinePathSegments(downloadFileName, "\"), Microsoft.Win32.RegistryValueKind.String)
                DownloadDefaultPath = AppHelper.CombinePathSegments(downloadFileName, "\")
            End If

            downloadFullPath = AppHelper.CombinePathSegments(DownloadDefaultPath, successMsg)

            ' Both branches leave an empty folder, because an existing folder is deleted
            ' recursively with all earlier downloads before it is recreated.
            If System.IO.Directory.Exists(DownloadDefaultPath) = False Then

                ListLog.Items.Insert(0, TranslationModule.Translate("Checking if the Update Directory already exist: ") & DownloadDefaultPath)
                Directory.CreateDirectory(DownloadDefaultPath)

            Else
                ListLog.Items.Insert(0, TranslationModule.Translate("Detected old installer app directory, Deleting installer app directory: ") & DownloadDefaultPath)
                Directory.Delete(DownloadDefaultPath, True)
                ListLog.Items.Insert(0, TranslationModule.Translate("Checking if the Update Directory already exist: ") & DownloadDefaultPath)
                Directory.CreateDirectory(DownloadDefaultPath)
            End If

            ListLog.Items.Insert(0, TranslationModule.Translate("Starting Process: Download File Information! ") & downloadFullPath)

            ' DownloadFile reports progress to the bar and labels and returns a Boolean. When it
            ' returns False, the method ends without logging anything or shutting down.
            If (FileDownloader.DownloadFile(AppHelper.CombineUrlSegments(downloadLastHistory, successMsg), downloadFullPath, ProgressBar, LabelProgressCaption, LabelPercent, True, False)) Then

                ListLog.Items.Insert(0, TranslationModule.Translate("Download Already Completed! ") & downloadFullPath)

                versionName = CStr(DataAccess.SettingsKey.GetValue("", ""))

                ' An empty version name stops the process before extraction, launch and shutdown.
                If (versionName = String.Empty) Then

                    MessageBox.Show(TranslationModule.Translate("No Detected Version Name! ") & versionName, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return

                Else

                    UpdateVersion = versionName & ""

                    ' When zip extraction throws, the archive is handed to RunProcessAndRename
                    ' with a second target path built under the same base directory.
                    Try
                        ArchiveService.ExtractZipWithLog(downloadFullPath, DownloadDefaultPath, True, AppHelper.CombinePathSegments(downloadFileName, versionName & ""), ListLog)
                    Catch

                        Dim secondPath As String = AppHelper.CombinePathSegments(downloadFileName, "")

                        ArchiveService.RunProcessAndRename(downloadFullPath, downloadFileName, False, True, String.Empty, secondPath, versionName & "")

                    End Try

                    ListLog.Items.Insert(0, TranslationModule.Translate("Checking for old installer app."))

                    ' A failure to log the startup version is ignored so that it cannot block the
                    ' launch.
                    Try
                        StartupUpdater.LogStartupVersion()
                    Catch

                    End Try

                End If

                If System.IO.File.Exists(AppHelper.CombinePathSegments(downloadFileName, "")) Then
                    System.Diagnostics.Process.Start(AppHelper.CombinePathSegments(downloadFileName, ""))
                Else
                    System.Diagnostics.Process.Start(AppHelper.CombinePathSegments(downloadFileName, ""))
                End If

                ' The busy flag is set before shutdown starts, and the launched process is already
                ' running by then.
                AppHelper.IsBusy = True
                AppHelper.ShutdownApplication()

            End If

        Catch ex As Exception
            ListLog.Items.Insert(0, ex.Message.ToString())
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Disables the button while the confirmation and install run so it cannot be clicked twice;
    ''' Finally re-enables it on every exit path.
    ''' </summary>
    Private Sub ButtonInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInstall.Click

        Try
            ButtonInstall.Enabled = False
            ConfirmInstall()
        Catch ex As Exception
        Finally
            ButtonInstall.Enabled = True
        End Try

    End Sub

    Private Sub UpdateForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            If LicenseManager.IsActivated Or MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(TranslationModule.Translate("Failed/Error!") & Environment.NewLine & TranslationModule.Translate(""), TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            If Not MainMenuHelper.IsFeatureAllowed(153, "FEATURE-KEY") Then
                XtraMessageBox.Show(TranslationModule.Translate("") & CStr(153) & Environment.NewLine & AppHelper.AppInfo, TranslationModule.Translate(""), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Closes this instance when the registry already returns an existing form of this
            ' kind, and returns so that no update check runs.
            Dim checkDuplicateForms = ServiceRegistry.GetMainForm5()
            If checkDuplicateForms IsNot Nothing Then
                Me.Close()
                Return
            End If

            LoadUpdateInfo()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally

            ' Translation runs in Finally, so the form's text is translated even after an
            ' exception or the early Return.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)

        End Try

    End Sub

    ''' <summary>
    ''' Downloads into the relative path "new" and passes the result on only when the download
    ''' reports success.
    ''' </summary>
    Private Sub ButtonSync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSync.Click

        downloadFullPath = "new"

        If (FileDownloader.DownloadFile("", downloadFullPath, ProgressBar, LabelProgressCaption, LabelPercent, True, False)) Then
            ArchiveService.HandleDownloadedUpdate(downloadFullPath, "https://link.example/update")
        End If

    End Sub

    ''' <summary>
    ''' Draws each log entry as wrapped text inside the bounds set by MeasureItem, and marks the
    ''' event handled so the default drawing is skipped.
    ''' </summary>
    Private Sub ListLog_DrawItem(sender As Object, e As DevExpress.XtraEditors.ListBoxDrawItemEventArgs) Handles ListLog.DrawItem

        Dim listbox As DevExpress.XtraEditors.ListBoxControl = sender
        e.Appearance.DrawBackground(e.Cache, e.Bounds)
        DevExpress.Utils.Text.TextUtils.DrawString(e.Graphics, listbox.GetItemText(e.Index), listbox.Appearance.Font, listbox.Appearance.ForeColor, e.Bounds)
        e.Handled = True

    End Sub

    ''' <summary>
    ''' Sizes each row to the wrapped text height at the list's client width plus 5 pixels of
    ''' padding. Example: text that wraps to 30 pixels gives a 35-pixel row.
    ''' </summary>
    Private Sub ListLog_MeasureItem(sender As Object, e As MeasureItemEventArgs) Handles ListLog.MeasureItem

        Dim listbox As DevExpress.XtraEditors.ListBoxControl = sender
        Dim caption As String = listbox.GetItemText(e.Index)
        Dim simpleTextSize As Size = DevExpress.Utils.Text.TextUtils.GetStringSize(e.Graphics, caption, listbox.Appearance.Font, StringFormat.GenericDefault, listbox.ClientRectangle.Width)
        e.ItemHeight = simpleTextSize.Height + 5

    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reruns the full check without resetting the fields, so any output the procedure leaves null
    ''' keeps its earlier value.
    ''' </summary>
    Private Sub ButtonRecheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRecheck.Click
        LoadUpdateInfo()
    End Sub

    ''' <summary>
    ''' Uploads the local archive over FTP using a password read from the UpdateFtpPassword setting,
    ''' which is empty when the setting is not present. The Using block disposes the client even if
    ''' Connect or UploadFile throws.
    ''' </summary>
    Private Sub ButtonUpload_Click(sender As Object, e As EventArgs) Handles ButtonUpload.Click
        Try
            Using client As New FtpClient With {
.Host = "203.0.113.10",
.Credentials = New NetworkCredential("ftp_user", CStr(DataAccess.SettingsKey.GetValue("UpdateFtpPassword", String.Empty)))
}
                client.Connect()
                client.UploadFile("new.7z", "")

                client.Disconnect()
            End Using
            XtraMessageBox.Show("Successfully Upload Updates via FTP")
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString())
        End Try
    End Sub

    Private Sub ButtonDownload_Click(sender As Object, e As EventArgs) Handles ButtonDownload.Click
        Try

            Using client As New FtpClient With {
    .Host = "203.0.113.10",
    .Credentials = New NetworkCredential("ftp_user", CStr(DataAccess.SettingsKey.GetValue("UpdateFtpPassword", String.Empty)))
}
                client.Connect()
                ' Checks that the remote file exists before downloading, and shows an error
                ' instead when it does not.
                If client.FileExists("") Then
                    client.DownloadFile("new.7z", "")
                Else
                    XtraMessageBox.Show("The File not exist!", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                client.Disconnect()
            End Using
            XtraMessageBox.Show("Successfully Upload Updates via FTP")
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString())
        End Try
    End Sub
End Class
