' Uploads files named in database query results to a remote server and adds supporting form
' actions: running a confirmed batch of statements built from query rows, opening a grid window
' and opening a file path kept in settings. Both upload routines connect first and bind the note
' column on ItemsGridView. They then make RefreshButton visible and walk two result sets in turn,
' logging each file as a timestamped grid row. The routines share the form fields _query and
' _resultTable. RefreshButton's text works as a stop signal that each loop iteration checks and
' that the Finally block resets.
Imports DevExpress.Utils.Menu
Imports System.IO
Imports DevExpress.Spreadsheet
Imports WinSCP
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class PurchaseForm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Ftp & SCP sync"

    ''' <summary>
    ''' Uploads through FluentFTP using the NETWORKADDRESS, USER and PASS settings, with LOCALPATH
    ''' as the remote base folder. Any exception, including a failed connect, ends the whole run and
    ''' is written to the grid as a log row.
    ''' </summary>
    Private Sub UploadViaFtp()
        Dim myDataRow As Object
        Dim LocalFile, RemoteFileName, LocalPath As String
        Try
            LocalPath = DataAccess.SettingsKey.GetValue("LOCALPATH", String.Empty)

            Using ftp As New FluentFTP.FtpClient
                ftp.Host = DataAccess.SettingsKey.GetValue("NETWORKADDRESS", String.Empty)
                ftp.Credentials = New Net.NetworkCredential(DataAccess.SettingsKey.GetValue("USER", String.Empty).ToString, DataAccess.SettingsKey.GetValue("PASS", String.Empty).ToString)
                ' The connection is opened before any UI change, so a connect failure never shows
                ' RefreshButton or binds the note column.
                ftp.Connect()

                GridHelper.BindNoteColumn(ItemsGrid, ItemsGridView, False)
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143110320), ItemsGridView, Nothing, String.Empty, False)
                RefreshButton.Visible = True
                RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143091698))

                ' Repaints the form at once so the first log row and the visible button appear
                ' before the loops start.
                Refresh()

                ' The first pass builds its query from the config file name and app data folder
                ' name; the second pass uses the same pieces with a different leading segment, so
                ' a change to one query's structure may need the same change in the other.
                _query = CallerVerifier.GetString2(-1143109917) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)

                _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))

                ' Each row supplies a local file path column and a separate column that is only
                ' used in the log text.
                For Each myDataRow In _resultTable.Rows
                    ' DoEvents lets pending UI messages run between files, which is the only point
                    ' where the button text can change while the loop runs.
                    System.Windows.Forms.Application.DoEvents()
                    ' The loop stops when the button text equals the same translated string the
                    ' Finally block restores. Exit Sub still runs Finally and disposes the client,
                    ' but it skips the completion log row below.
                    If RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then
                        Exit Sub
                    End If

                    ' Rows with a null or empty path fall into the empty first branch and are
                    ' passed over with no log entry. Paths that do not exist on disk are logged in
                    ' the Else branch.
                    If AppHelper.IsNullOrEmptyValue(myDataRow(CallerVerifier.GetString2(-1144235139))) Then
                    ElseIf File.Exists(myDataRow(CallerVerifier.GetString2(-1144235139))) Then
                        LocalFile = myDataRow(CallerVerifier.GetString2(-1144235139))
                        ' The remote name is the escaped local path, normalized to
                        ' DatabaseHelper.PathSeparator and then joined under LOCALPATH. The remote
                        ' tree therefore mirrors the local path rather than using only the file
                        ' name.
                        RemoteFileName = DatabaseHelper.NormalizePath(AppHelper.EscapeQuotes(myDataRow(CallerVerifier.GetString2(-1144235139))), DatabaseHelper.PathSeparator)
                        RemoteFileName = AppHelper.CombineUrlSegments(LocalPath, RemoteFileName)

                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144246616) & myDataRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143110009) & LocalFile & CallerVerifier.GetString2(-1143110046) & RemoteFileName & CallerVerifier.GetString2(-1144151703), ItemsGridView, Nothing, String.Empty, False)

                        ' The exists-mode is passed as a raw enum value. True makes FluentFTP
                        ' create missing remote folders, and FtpVerify.None skips any check after
                        ' the transfer.
                        ftp.UploadFile(LocalFile, RemoteFileName, CType(-1, FluentFTP.FtpRemoteExists), True, FluentFTP.FtpVerify.None)
                    Else
                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143110025) & myDataRow(CallerVerifier.GetString2(-1144235139)) & CallerVerifier.GetString2(-1144150754), ItemsGridView, Nothing, String.Empty, False)
                    End If
                Next

                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143110084), ItemsGridView, Nothing, String.Empty, False)
                _query = CallerVerifier.GetString2(-1143109693) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)

                _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143109852), ItemsGridView, Nothing, String.Empty, False)

                ' This repeats the first loop for the second result set, with its own prefix on
                ' the missing-file log text.
                For Each myDataRow In _resultTable.Rows
                    System.Windows.Forms.Application.DoEvents()
                    If RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then
                        Exit Sub
                    End If

                    If AppHelper.IsNullOrEmptyValue(myDataRow(CallerVerifier.GetString2(-1144235139))) Then
                    ElseIf File.Exists(myDataRow(CallerVerifier.GetString2(-1144235139))) Then
                        LocalFile = myDataRow(CallerVerifier.GetString2(-1144235139))
                        RemoteFileName = DatabaseHelper.NormalizePath(AppHelper.EscapeQuotes(myDataRow(CallerVerifier.GetString2(-1144235139))), DatabaseHelper.PathSeparator)
                        RemoteFileName = AppHelper.CombineUrlSegments(LocalPath, RemoteFileName)

                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144246616) & myDataRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143110009) & LocalFile & CallerVerifier.GetString2(-1143110046) & RemoteFileName & CallerVerifier.GetString2(-1144151703), ItemsGridView, Nothing, String.Empty, False)

                        ftp.UploadFile(LocalFile, RemoteFileName, CType(-1, FluentFTP.FtpRemoteExists), True, FluentFTP.FtpVerify.None)
                    Else
                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143109387) & myDataRow(CallerVerifier.GetString2(-1144235139)) & CallerVerifier.GetString2(-1144150754), ItemsGridView, Nothing, String.Empty, False)
                    End If
                Next
                ' Disconnect closes the FTP session cleanly before the Using block disposes the
                ' client.
                ftp.Disconnect()
            End Using

            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143122896), ItemsGridView, Nothing, String.Empty, False)
        Catch ex As Exception
            ' Only the exception message is logged, so the grid does not show which file was in
            ' progress.
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, ItemsGridView, Nothing, String.Empty, False)
        Finally
            ' The button is hidden and its text reset on success, on error and on early exit,
            ' which also arms the stop check for the next run.
            RefreshButton.Visible = False
            RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485))
        End Try
    End Sub

    ''' <summary>
    ''' Does the same two-pass upload as the FluentFTP routine, but through a WinSCP session. Each
    ''' file's transfer result is checked on its own, so one failed file is logged and the loop goes
    ''' on.
    ''' </summary>
    Private Sub UploadViaWinScp()

        Dim sOPsftp As String
        Dim myDataRow As Object
        Dim LocalFile, RemoteFileName As String
        Try
            sOPsftp = DataAccess.SettingsKey.GetValue("LOCALPATH", String.Empty)
            ' Setup connection to remote server
            Dim sessionOpt_scp As New SessionOptions
            With sessionOpt_scp

                ' A LOGINVALUE setting of 1 selects plain FTP. Any other value selects SFTP, which
                ' also needs the SSHHOSTKEY fingerprint for the session to open.
                If DataAccess.SettingsKey.GetValue("LOGINVALUE", CallerVerifier.GetString2(-1144101506)) = 1 Then
                    .Protocol = Protocol.Ftp
                Else
                    .Protocol = Protocol.Sftp
                    .SshHostKeyFingerprint = DataAccess.SettingsKey.GetValue("SSHHOSTKEY", String.Empty)
                End If

                .HostName = DataAccess.SettingsKey.GetValue("NETWORKADDRESS", String.Empty)
                .UserName = DataAccess.SettingsKey.GetValue("USER", String.Empty)
                .Password = DataAccess.SettingsKey.GetValue("PASS", String.Empty)
                ' The port is set only when the stored value is non-empty; otherwise WinSCP uses
                ' the default port for the chosen protocol.
                If DataAccess.SettingsKey.GetValue("PORT", CallerVerifier.GetString2(-1144136686)).ToString.Length > 0 Then
                    .PortNumber = DataAccess.SettingsKey.GetValue("PORT", CallerVerifier.GetString2(-1144136686))
                End If

            End With

            Using SessionSCP As New WinSCP.Session()
                ' Open throws if the connection or the host key check fails. That skips the whole
                ' upload and goes straight to the outer Catch.
                SessionSCP.Open(sessionOpt_scp)
                Dim transferOptions As New WinSCP.TransferOptions()
                ' Binary mode sends bytes unchanged, so line endings in text files are not
                ' converted.
                transferOptions.TransferMode = WinSCP.TransferMode.Binary

                GridHelper.BindNoteColumn(ItemsGrid, ItemsGridView, False)
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143110320), ItemsGridView, Nothing, String.Empty, False)
                RefreshButton.Visible = True
                RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143091698))

                Refresh()

                _query = CallerVerifier.GetString2(-1143109917) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)

                _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))

                For Each myDataRow In _resultTable.Rows
                    System.Windows.Forms.Application.DoEvents()
                    If RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then
                        Exit Sub
                    End If

                    If AppHelper.IsNullOrEmptyValue(myDataRow(CallerVerifier.GetString2(-1144235139))) Then
                    ElseIf File.Exists(myDataRow(CallerVerifier.GetString2(-1144235139))) Then
                        LocalFile = myDataRow(CallerVerifier.GetString2(-1144235139))
                        RemoteFileName = DatabaseHelper.NormalizePath(AppHelper.EscapeQuotes(myDataRow(CallerVerifier.GetString2(-1144235139))), DatabaseHelper.PathSeparator)
                        RemoteFileName = AppHelper.CombineUrlSegments(sOPsftp, RemoteFileName)

                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144246616) & myDataRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143110009) & LocalFile & CallerVerifier.GetString2(-1143110046) & RemoteFileName & CallerVerifier.GetString2(-1144151703), ItemsGridView, Nothing, String.Empty, False)

                        Dim transferResult As WinSCP.TransferOperationResult
                        ' Passing False for remove keeps the local file after upload.
                        transferResult = SessionSCP.PutFiles(LocalFile, RemoteFileName, False, transferOptions)

                        Try
                            ' Check throws when the transfer reported a failure. Catching it here
                            ' logs that file with a different middle text and moves on to the next
                            ' row.
                            transferResult.Check()
                        Catch ex As Exception
                            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144246616) & myDataRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143109470) & LocalFile & CallerVerifier.GetString2(-1143110046) & RemoteFileName & CallerVerifier.GetString2(-1144151703), ItemsGridView, Nothing, String.Empty, False)
                        End Try
                    Else
                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143110025) & myDataRow(CallerVerifier.GetString2(-1144235139)) & CallerVerifier.GetString2(-1144150754), ItemsGridView, Nothing, String.Empty, False)
                    End If

                Next

                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143110084), ItemsGridView, Nothing, String.Empty, False)
                _query = CallerVerifier.GetString2(-1143109693) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1143112762) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144051193)

                _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143109852), ItemsGridView, Nothing, String.Empty, False)

                ' This is the second pass over the other result set, with the same per-file
                ' handling as the first.
                For Each myDataRow In _resultTable.Rows
                    System.Windows.Forms.Application.DoEvents()
                    If RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485)) Then
                        Exit Sub
                    End If

                    If AppHelper.IsNullOrEmptyValue(myDataRow(CallerVerifier.GetString2(-1144235139))) Then
                    ElseIf File.Exists(myDataRow(CallerVerifier.GetString2(-1144235139))) Then
                        LocalFile = myDataRow(CallerVerifier.GetString2(-1144235139))
                        RemoteFileName = DatabaseHelper.NormalizePath(AppHelper.EscapeQuotes(myDataRow(CallerVerifier.GetString2(-1144235139))), DatabaseHelper.PathSeparator)
                        RemoteFileName = AppHelper.CombineUrlSegments(sOPsftp, RemoteFileName)

                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144246616) & myDataRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143110009) & LocalFile & CallerVerifier.GetString2(-1143110046) & RemoteFileName & CallerVerifier.GetString2(-1144151703), ItemsGridView, Nothing, String.Empty, False)

                        Dim transferResult As WinSCP.TransferOperationResult
                        transferResult = SessionSCP.PutFiles(LocalFile, RemoteFileName, False, transferOptions)

                        Try
                            transferResult.Check()
                        Catch ex As Exception
                            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144246616) & myDataRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143109470) & LocalFile & CallerVerifier.GetString2(-1143110046) & RemoteFileName & CallerVerifier.GetString2(-1144151703), ItemsGridView, Nothing, String.Empty, False)
                        End Try
                    Else
                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143109387) & myDataRow(CallerVerifier.GetString2(-1144235139)) & CallerVerifier.GetString2(-1144150754), ItemsGridView, Nothing, String.Empty, False)
                    End If
                Next
            End Using

            ' The completion row is logged only when both passes finish without a stop or an
            ' exception.
            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143122896), ItemsGridView, Nothing, String.Empty, False)
        Catch ex As Exception
            GridHelper.AddTimestampedLogRow(ex.Message.ToString, ItemsGridView, Nothing, String.Empty, False)
        Finally
            RefreshButton.Visible = False
            RefreshButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144793485))
        End Try
    End Sub

    ''' <summary>
    ''' Wires the upload action to the WinSCP routine, which covers FTP or SFTP depending on
    ''' LOGINVALUE.
    ''' </summary>
    Private Sub OnUploadClick(sender As Object, e As EventArgs)
        UploadViaWinScp()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then turns each row of a query into one statement and runs them
    ''' together as a batch in a transaction. Progress is shown on BuyProgressBar.
    ''' </summary>
    Private Sub ShowFileList(sender As Object, e As EventArgs)

        ' An empty _selectedPath only triggers a warning. Execution continues to the confirmation
        ' prompt.
        If _selectedPath = String.Empty Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143079681)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        ' Only Yes proceeds. The default button is the second one (No), so pressing Enter cancels.
        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143095375)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            GridHelper.BindNoteColumn(ItemsGrid, ItemsGridView, False)
            ' The list is cleared first so statements from an earlier run are not sent again.
            _exportItems.Clear()
            Try

                DetailTabs.SelectedTabPage = DetailPageGeneral
                _query = CallerVerifier.GetString2(-1144255011) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144279391), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143109487) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143091239) & DataAccess.ConfigFileName & CallerVerifier.GetString2(-1144100262)

                _resultTable = DataAccess2.FillDataTable(_query, CallerVerifier.GetString2(-1144031639))

                Dim myDataRow

                For Each myDataRow In _resultTable.Rows
                    ' Each statement combines a fixed prefix, the line separator, one column with
                    ' its decimal point normalized, and a second column.
                    _exportItems.Add(CallerVerifier.GetString2(-1144139863) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143109541) & AppHelper.NormalizeDecimalPoint(myDataRow(CallerVerifier.GetString2(-1144279391))) & CallerVerifier.GetString2(-1143111490) & myDataRow(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262))
                Next

                ' When the query returns no rows, the batch call is skipped.
                If _exportItems.Count > 0 Then
                    DatabaseHelper.RunBatchInTransaction(Me, _exportItems, 30, BuyProgressBar, 1, True, String.Empty)
                End If
            Catch ex As Exception
                ' Query and batch errors appear as a timed alert instead of being written to the
                ' grid log.
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens a DataGridForm27 window, or brings an existing one forward. Any error is silently
    ''' ignored.
    ''' </summary>
    Private Sub OpenBrowserWindow(sender As Object, e As EventArgs)
        Try
            ' If an owned form matching the key is already open and can be activated, no second
            ' window is created.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143155453)) Then
                Exit Sub
            End If

            Dim image As String = CallerVerifier.GetString2(-1143109573) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143109135)
            Dim formFluent As DataGridForm27 = New DataGridForm27(image, CallerVerifier.GetString2(-1143109180), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, String.Empty)
            ' Registering it as an owned form means WinForms minimizes and closes it along with
            ' this form.
            AddOwnedForm(formFluent)
            formFluent.Show()
        Catch
        End Try
    End Sub

    Private Sub OnOpenFileClick(sender As Object, e As EventArgs)
        OpenSelectedFile()
    End Sub

    ''' <summary>
    ''' Opens the file whose path is stored in settings. When the path is not set or the file is
    ''' missing, it shows an alert and opens the settings form so the user can fix the path.
    ''' </summary>
    Public Sub OpenSelectedFile()
        Try
            Dim listNewDataRowPath As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143112391), String.Empty)
            ' An empty setting means no path was ever configured.
            If listNewDataRowPath.Length = 0 Then
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143109187)), 10000)
                AppHost.AppHost.SettingsForm.Show()
                Exit Sub
            End If

            If IO.File.Exists(listNewDataRowPath) Then
                AppHelper.OpenFileWithSplash(listNewDataRowPath)
            Else
                ' The missing path is put into the translated message so the user can see which
                ' setting value failed.
                GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143109320)), listNewDataRowPath), 10000)
                AppHost.AppHost.SettingsForm.Show()
                Exit Sub
            End If
        Catch oException As Exception
            ' Errors from reading the setting or opening the file are shown with a fixed prefix
            ' and the exception message.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143108929) & oException.Message.ToString, 10000)
        End Try
    End Sub

#End Region

End Class
