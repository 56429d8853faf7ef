' Packs backup data into one zip archive: every folder listed in tblSubBackups that exists under
' the server address, plus the database file. Loading the form checks the feature permission, then
' sets a default archive path unless in local mode. Saving streams the table rows into the archive
' and writes it to the path in PathTextEdit. DataAccess.BaseUrl is reused along the way, first as
' the reader's source and then as each folder path.
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports System.IO
Imports System.IO.File
Imports Ionic.Zip

Public NotInheritable Class BackupForm



    ''' <summary>
    ''' Despite its name, this replaces the target path with the user's save-file choice.
    ''' </summary>
    Private Sub ClearButton_Click(sender As Object, e As EventArgs) Handles ClearButton.Click
        PathTextEdit.Text = AppHelper.BrowseForSaveFile("Extracted file|*.impkme", String.Empty)
    End Sub
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess.BaseUrl = "Backup"
            Dim drAll As OleDbDataReader
            Using zip As New ZipFile
                ' The reader is read before any folder path overwrites BaseUrl.
                drAll = DataAccess2.ExecuteReaderOnDatabase(DataAccess.BaseUrl, MainMenuHelper.DatabaseName, "Select * From tblSubBackups")
                Try

                If drAll.HasRows Then
                    While drAll.Read
                        DataAccess.BaseUrl = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, CStr(drAll("SubPath")))
                        If System.IO.Directory.Exists(DataAccess.BaseUrl) Then
                            ' The folder keeps its SubPath as its name inside the archive; rows
                            ' whose folder is missing are skipped with no message.
                            zip.AddItem(DataAccess.BaseUrl, CStr(drAll("SubPath")))
                        End If
                    End While
                End If

                ' The empty directory argument puts the database file at the archive root.
                zip.AddFile(MainMenuHelper.DatabaseName, String.Empty)
                zip.Save(PathTextEdit.Text)

                Finally
                ' Closing in Finally releases the reader even when adding or saving fails.
                drAll.Close()
                End Try
            End Using

            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(TranslationModule.Translate("Operation Complete"), TranslationModule.Translate("Application Location"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            ' Opens the saved archive with whatever program the shell associates with it.
            System.Diagnostics.Process.Start(PathTextEdit.Text)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Application Location"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub DownloadSize_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            If Not MainMenuHelper.IsFeatureAllowed(193, "Backup") Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("You are not allowed to use this feature. Feature: ") & 193 &
                                 ". " & AppHelper.AppInfo, TranslationModule.Translate("Application Location"), MessageBoxButtons.OK,
                                                           MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Exiting here skips setting the default path, so PathTextEdit stays as designed.
            If DataAccess.IsLocalMode Then
                Me.OptionsGroup.Enabled = False
                Exit Sub
            End If
            ' Builds "Extracted" plus today's long date plus ".impkme" under the server address.
            PathTextEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, "\Extracted" & AppHelper.GetTodayLongDate() & ".impkme")
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub


    Private Sub OpenFolderButton_Click(sender As Object, e As EventArgs) Handles OpenFolderButton.Click
        Process.Start(MainMenuHelper.ServerAddress)
    End Sub
End Class
