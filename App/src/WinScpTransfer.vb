' Wraps WinSCP sessions for uploading, downloading, checking, deleting and creating remote files
' over SFTP or FTP, reporting progress and results to DevExpress controls.
' LoadSettingsFromDatabase fills the shared DefaultSettings from a stored procedure, and
' BuildSessionOptions turns a settings object into WinSCP options, with Nothing standing for
' DefaultSettings. Each transfer method opens its own session, shows a wait form that its Finally
' block closes, and reports failure by returning False rather than throwing. The shared fields
' hold the last file paths and progress bar between calls, so concurrent transfers would overwrite
' each other's state.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class WinScpTransfer
    ''' <summary>
    ''' Last path handed to WinSCP as the first file argument in uploads, or the local destination
    ''' in downloads; kept after the call returns.
    ''' </summary>
    Public Shared CurrentSourceFile As String
    ''' <summary>
    ''' Last remote path built by any transfer, existence check or delete; it is overwritten by each
    ''' call.
    ''' </summary>
    Public Shared CurrentTargetFile As String
    ''' <summary>
    ''' Progress bar that SFTPProgressBar writes to; it is replaced whenever a transfer is given a
    ''' progress control and otherwise keeps the last one.
    ''' </summary>
    Public Shared ProgressBar As ProgressBarControl = Nothing
    ''' <summary>
    ''' Shared settings filled by LoadSettingsFromDatabase and used by every method when its
    ''' settings argument is Nothing.
    ''' </summary>
    Public Shared DefaultSettings As New ConnectionSettings
    Public NotInheritable Class ConnectionSettings
        ''' <summary>
        ''' 1 selects FTP; every other value, including the default 0, selects SFTP in
        ''' BuildSessionOptions.
        ''' </summary>
        Public Protocol As Integer = 0
        Public HostKeyFingerprint As String = String.Empty
        Public HostName As String = String.Empty
        Public UserName As String = String.Empty
        Public Password As String = String.Empty
        ''' <summary>
        ''' Kept as text and converted with CInt when session options are built, so a non-numeric
        ''' value makes BuildSessionOptions fail.
        ''' </summary>
        Public PortNumber As String = "22"
        Public RemoteDirectory As String = String.Empty
        Public StatusCode As Byte = 0
        Public StatusFlag As String = String.Empty
        Public ExtensionList As String = String.Empty
        ''' <summary>
        ''' Stays Nothing until the stored procedure returns a non-null list; then it holds
        ''' ExtensionList split on commas.
        ''' </summary>
        Public ExtensionItems As List(Of String)
        Public LastMessage As String = String.Empty
        Public ModelName As String = String.Empty
        Public AccessMode As Integer = 0
        Public ShowMode As Integer = 0
        Public UserRole As Integer = 0
        Public TransferMode As Integer = 0
    End Class
    ''' <summary>
    ''' Maps a settings object onto WinSCP session options and returns Nothing after showing an
    ''' alert if any step throws.
    ''' </summary>
    Public Shared Function BuildSessionOptions(myObject As ConnectionSettings) As WinSCP.SessionOptions
        Try
            ' Nothing stands for DefaultSettings, as it does for every caller.
            If myObject Is Nothing Then myObject = DefaultSettings
            Dim AA = New WinSCP.SessionOptions()
            With AA
                ' The host key fingerprint is only applied for SFTP; FTP sessions ignore it.
                If myObject.Protocol = 1 Then
                    .Protocol = WinSCP.Protocol.Ftp
                Else
                    .Protocol = WinSCP.Protocol.Sftp
                    ' Setup session options
                    .SshHostKeyFingerprint = myObject.HostKeyFingerprint
                End If
                .HostName = myObject.HostName
                .UserName = myObject.UserName
                .Password = myObject.Password
                ' For example "22" becomes 22, while "abc" throws and sends control to the catch
                ' block.
                .PortNumber = CInt(myObject.PortNumber)
            End With
            Return AA
        Catch ex As Exception
            GridHelper.ShowTimedAlert("GetSFTPSession: " & ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Loads the link configuration into DefaultSettings by calling a stored procedure with a code
    ''' of at most 7 characters. The code comes from the argument or from the license serial when
    ''' the argument is empty.
    ''' </summary>
    Public Shared Sub LoadSettingsFromDatabase(SQL As String)
        Try
            DefaultSettings.LastMessage = String.Empty
            ' The connection test and link-type flag only set LastMessage; execution continues
            ' into the stored procedure call either way.
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag("SYSPRA_SOLBETOR_Link_Type") = 0 Then DefaultSettings.LastMessage = TranslationModule.Translate("ERR_SYS_NOT_SFTP")
            Else
                DefaultSettings.LastMessage = TranslationModule.Translate("ERR_SYS_LINK_INVALID")
            End If
            ' An empty argument falls back to the license serial, so callers can pass String.Empty
            ' to use the installation's own code.
            If SQL = String.Empty Then SQL = LicenseManager.ReadLicenseSerial()
            If SQL.Length = 0 Then DefaultSettings.LastMessage = "ERR_SYS_LINK_NO_PARA"
            ' Setup session options
            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            Dim SystemCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand("SOLBETOR_AR_GET_CONFIG", DataAccess.CommandConnection)
            ' Setup the Store Procedure
            SystemCommand.CommandType = CommandType.StoredProcedure
            ' Parameters Input
            SystemCommand.Parameters.Add("@code", SqlDbType.VarChar, 7)
            ' The parameter is declared as VarChar(7), so a longer value is cut to that size when
            ' sent.
            SystemCommand.Parameters("@code").Value = SQL
            ' Parameters Output
            SystemCommand.Parameters.Add("@Link_Active", SqlDbType.TinyInt)
            SystemCommand.Parameters("@Link_Active").Direction = ParameterDirection.Output
            SystemCommand.Parameters.Add("@Link_Type", SqlDbType.Int)
            SystemCommand.Parameters("@Link_Type").Direction = ParameterDirection.Output
            SystemCommand.Parameters.Add("@Link_HostName", SqlDbType.VarChar, 100)
            SystemCommand.Parameters("@Link_HostName").Direction = ParameterDirection.Output
            SystemCommand.Parameters.Add("@Link_UserName", SqlDbType.VarChar, 50)
            SystemCommand.Parameters("@Link_UserName").Direction = ParameterDirection.Output
            SystemCommand.Parameters.Add("@Link_Password", SqlDbType.VarChar, 50)
            SystemCommand.Parameters("@Link_Password").Direction = ParameterDirection.Output
            SystemCommand.Parameters.Add("@Link_PortNumber", SqlDbType.VarChar, 20)
            SystemCommand.Parameters("@Link_PortNumber").Direction = ParameterDirection.Output
            SystemCommand.Parameters.Add("@Link_Ssh_Finger", SqlDbType.VarChar, 100)
            SystemCommand.Parameters("@Link_Ssh_Finger").Direction = ParameterDirection.Output
            SystemCommand.Parameters.Add("@Link_Path", SqlDbType.VarChar, 100)
            SystemCommand.Parameters("@Link_Path").Direction = ParameterDirection.Output
            SystemCommand.Parameters.Add("@Link_Receiver", SqlDbType.VarChar, 7)
            SystemCommand.Parameters("@Link_Receiver").Direction = ParameterDirection.Output
            SystemCommand.Parameters.Add("@Link_CCArr", SqlDbType.VarChar, 1000)
            SystemCommand.Parameters("@Link_CCArr").Direction = ParameterDirection.Output
            'Execute Query
            SystemCommand.ExecuteNonQuery()
            ' Each output is copied only when it is not DBNull, so a null output leaves the
            ' previous DefaultSettings value in place.
            If SystemCommand.Parameters("@Link_Active").Value IsNot DBNull.Value Then DefaultSettings.StatusCode = CByte(SystemCommand.Parameters("@Link_Active").Value)
            If SystemCommand.Parameters("@Link_Type").Value IsNot DBNull.Value Then DefaultSettings.Protocol = CInt(SystemCommand.Parameters("@Link_Type").Value)
            If SystemCommand.Parameters("@Link_HostName").Value IsNot DBNull.Value Then DefaultSettings.HostName = CStr(SystemCommand.Parameters("@Link_HostName").Value)
            If SystemCommand.Parameters("@Link_UserName").Value IsNot DBNull.Value Then DefaultSettings.UserName = CStr(SystemCommand.Parameters("@Link_UserName").Value)
            If SystemCommand.Parameters("@Link_Password").Value IsNot DBNull.Value Then DefaultSettings.Password = CStr(SystemCommand.Parameters("@Link_Password").Value)
            If SystemCommand.Parameters("@Link_PortNumber").Value IsNot DBNull.Value Then DefaultSettings.PortNumber = CStr(SystemCommand.Parameters("@Link_PortNumber").Value)
            If SystemCommand.Parameters("@Link_Ssh_Finger").Value IsNot DBNull.Value Then DefaultSettings.HostKeyFingerprint = CStr(SystemCommand.Parameters("@Link_Ssh_Finger").Value)
            If SystemCommand.Parameters("@Link_Path").Value IsNot DBNull.Value Then DefaultSettings.RemoteDirectory = CStr(SystemCommand.Parameters("@Link_Path").Value)
            If SystemCommand.Parameters("@Link_Receiver").Value IsNot DBNull.Value Then DefaultSettings.StatusFlag = CStr(SystemCommand.Parameters("@Link_Receiver").Value)
            If SystemCommand.Parameters("@Link_CCArr").Value IsNot DBNull.Value Then
                DefaultSettings.ExtensionList = CStr(SystemCommand.Parameters("@Link_CCArr").Value)
                ' For example "A,B,C" gives three items and an empty string gives one empty item;
                ' no trimming is applied.
                DefaultSettings.ExtensionItems = DefaultSettings.ExtensionList.Split(","c).ToList
            End If
            SystemCommand.Dispose()
            ' A successful read leaves LastMessage empty; on failure the catch below stores the
            ' exception text instead.
            DefaultSettings.LastMessage = String.Empty
        Catch ex As Exception
            GridHelper.ShowTimedAlert("GetSystemSFTPConfig: " & ex.Message.ToString, 10000)
            DefaultSettings.LastMessage = ex.Message.ToString
        End Try
    End Sub

    ''' <summary>
    ''' Checks write access by creating CheckUpload.txt next to the executable and uploading it to
    ''' the remote directory of the given settings.
    ''' </summary>
    Public Shared Function UploadConfigFile(myObject As ConnectionSettings) As Boolean
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            Using Session = New WinSCP.Session()
                Dim SessionOptions As WinSCP.SessionOptions = BuildSessionOptions(myObject)
                Session.Open(SessionOptions)
                Dim PathFullTemp As String = AppHelper.CombinePathSegments(System.Windows.Forms.Application.StartupPath, "CheckUpload.txt")
                ' Writes the text "CheckUpload" using code page 1253, giving the upload a small
                ' known payload.
                AppHelper.WriteBytesWithCodePage(PathFullTemp, "CheckUpload", 1253)
                ' If(myObject, DefaultSettings) mirrors BuildSessionOptions, so the directory and
                ' the connection both come from the same settings object.
                Dim PathRemote As String = AppHelper.CombineUrlSegments(If(myObject, DefaultSettings).RemoteDirectory, "CheckUpload.txt")
                Dim transferOptions = New WinSCP.TransferOptions()
                transferOptions.TransferMode = WinSCP.TransferMode.Binary
                Dim results = Session.PutFiles(PathFullTemp, PathRemote, False, transferOptions)
                ' Check throws if any transfer in the result failed, which sends control to the
                ' catch and returns False.
                results.Check()
                For Each transfer In results.Transfers
                    GridHelper.ShowErrorAlert("Upload success: " + transfer.FileName, 5000)
                Next
            End Using
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        Finally
            ' The wait form is closed on every exit path, including the exception path.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Function
    ''' <summary>
    ''' Uploads each file into the remote folder PathAccept, keeping its file name, and stops at the
    ''' first failure. Files sent before a failure stay on the server, and the method returns False.
    ''' </summary>
    Public Shared Function UploadFiles(PathAccept As String, fileNames As List(Of String), SP As ConnectionSettings, flag As Boolean, lstResults As DevExpress.XtraEditors.ListBoxControl, progressControl As DevExpress.XtraEditors.ProgressBarControl) As Boolean
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            Using session = New WinSCP.Session()
                ' Messages are inserted at index 0, so the newest entry appears at the top of the
                ' list.
                If lstResults IsNot Nothing Then lstResults.Items.Insert(0, "Start transfer...")
                Dim SessionOptions As WinSCP.SessionOptions = BuildSessionOptions(SP)
                If progressControl IsNot Nothing Then
                    ProgressBar = progressControl
                    ProgressBar.Properties.Step = 1
                    ProgressBar.Properties.PercentView = True
                    ProgressBar.Properties.Maximum = 100
                    ProgressBar.Properties.Minimum = 0
                    ProgressBar.EditValue = 0
                    ' The handler is attached before Open so progress events from this session
                    ' update the shared ProgressBar.
                    AddHandler session.FileTransferProgress, AddressOf SFTPProgressBar
                End If
                session.Open(SessionOptions)
                Dim transferOptions = New WinSCP.TransferOptions()
                transferOptions.TransferMode = WinSCP.TransferMode.Binary
                For upitem As Integer = 0 To fileNames.Count - 1
                    CurrentSourceFile = fileNames(upitem)
                    ' Only the file name is kept from the local path, so C:\out\a.txt with
                    ' PathAccept /in goes to /in/a.txt after segment joining.
                    CurrentTargetFile = AppHelper.CombineUrlSegments(PathAccept, System.IO.Path.GetFileName(fileNames(upitem)))
                    Dim results = session.PutFiles(CurrentSourceFile, CurrentTargetFile, False, transferOptions)
                    Try
                        results.Check()
                    Catch
                        If lstResults IsNot Nothing Then
                            lstResults.Items.Insert(0, "File: " + CurrentSourceFile + " could not be uploaded.")
                        End If
                        ' Returning from inside the Using disposes the session, and the Finally
                        ' still closes the wait form.
                        Return False
                    End Try
                    For Each transfer In results.Transfers
                        ' Replace removes every occurrence of PathAccept from the reported name
                        ' before it is listed.
                        If lstResults IsNot Nothing Then lstResults.Items.Insert(0, "Upload success: " + transfer.FileName.ToString.Replace(PathAccept, String.Empty) + " - OK")
                    Next
                Next
                session.Dispose()
            End Using
            Return True
        Catch ex As Exception
            If lstResults IsNot Nothing Then lstResults.Items.Insert(0, "SFTP error: " + ex.Message.ToString)
            GridHelper.ShowTimedAlert("SFTP error: " + ex.Message.ToString, 10000)
            Return False
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Function
    ''' <summary>
    ''' Runs on each WinSCP progress event. It maps OverallProgress, a fraction from 0 to 1, onto
    ''' the 0 to 100 bar; for example 0.375 gives 37.5, which CInt rounds to 38.
    ''' </summary>
    Private Shared Sub SFTPProgressBar(sender As Object, e As WinSCP.FileTransferProgressEventArgs)
        Try
            ProgressBar.EditValue = CInt(e.OverallProgress * 100)
            ProgressBar.Refresh()
            ' DoEvents lets the form repaint and handle input while the transfer is still running.
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("SFTP progress error: " + ex.Message.ToString(), 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Downloads each named file from the remote folder PathAccept into the local folder PathMove.
    ''' Here CurrentSourceFile is the local destination and CurrentTargetFile the remote source,
    ''' which is why GetFiles takes them in that order.
    ''' </summary>
    Public Shared Function DownloadFiles(PathAccept As String, PathMove As String, fileNames As List(Of String), SP As ConnectionSettings, lstResults As DevExpress.XtraEditors.ListBoxControl, progressControl As DevExpress.XtraEditors.ProgressBarControl) As Boolean
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            Using session = New WinSCP.Session()
                If lstResults IsNot Nothing Then lstResults.Items.Insert(0, "Start transfer...")
                Dim SessionOptions As WinSCP.SessionOptions = BuildSessionOptions(SP)
                If progressControl IsNot Nothing Then
                    ProgressBar = progressControl
                    ProgressBar.Properties.Step = 1
                    ProgressBar.Properties.PercentView = True
                    ProgressBar.Properties.Maximum = 100
                    ProgressBar.Properties.Minimum = 0
                    ProgressBar.EditValue = 0
                    AddHandler session.FileTransferProgress, AddressOf SFTPProgressBar
                End If
                session.Open(SessionOptions)
                Dim transferOptions = New WinSCP.TransferOptions()
                transferOptions.TransferMode = WinSCP.TransferMode.Binary
                If lstResults IsNot Nothing Then lstResults.Items.Insert(0, "Download to: " + PathMove)
                For upitem As Integer = 0 To fileNames.Count - 1
                    ' Only the file name is used, so /in/a.txt with PathMove C:\recv is saved as
                    ' C:\recv\a.txt.
                    CurrentSourceFile = AppHelper.CombinePathSegments(PathMove, System.IO.Path.GetFileName(fileNames(upitem)))
                    CurrentTargetFile = AppHelper.CombineUrlSegments(PathAccept, System.IO.Path.GetFileName(fileNames(upitem)))
                    Dim results = session.GetFiles(CurrentTargetFile, CurrentSourceFile, False, transferOptions)
                    Try
                        ' The first failed file ends the loop and returns False after listing its
                        ' remote path and the error text; files already fetched remain on disk.
                        results.Check()
                    Catch ex As Exception
                        If lstResults IsNot Nothing Then
                            lstResults.Items.Insert(0, String.Format("Download error {0}: {1}", CurrentTargetFile, ex.Message.ToString))
                        End If
                        Return False
                    End Try
                    For Each transfer In results.Transfers
                        If lstResults IsNot Nothing Then lstResults.Items.Insert(0, String.Format("Downloaded {0}", transfer.FileName.ToString.Replace(PathAccept, String.Empty)))
                    Next
                Next
                session.Dispose()
            End Using
            Return True
        Catch ex As Exception
            If lstResults IsNot Nothing Then lstResults.Items.Insert(0, "SFTP error: " + ex.Message.ToString)
            GridHelper.ShowTimedAlert("SFTP transfer error: " + ex.Message.ToString, 10000)
            Return False
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Function
    ''' <summary>
    ''' Opens a session, lists PathAccept, and returns True when an entry's name equals filenames
    ''' exactly. It returns False when there is no match or when anything fails.
    ''' </summary>
    Public Shared Function RemoteFileExists(PathAccept As String, filenames As String, myObject As ConnectionSettings, lstResults As DevExpress.XtraEditors.ListBoxControl) As Boolean
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            Using session = New WinSCP.Session()
                If lstResults IsNot Nothing Then lstResults.Items.Insert(0, "Start transfer...")
                Dim SessionOptions As WinSCP.SessionOptions = BuildSessionOptions(myObject)
                session.Open(SessionOptions)
                ' This only sets the shared CurrentTargetFile; the check itself compares names
                ' from the directory listing.
                CurrentTargetFile = AppHelper.CombineUrlSegments(PathAccept, filenames)
                If lstResults IsNot Nothing Then lstResults.Items.Insert(0, "Checking file " + filenames + " ...")
                Dim DirInfo = session.ListDirectory(PathAccept)
                For Each fileInfo In DirInfo.Files
                    ' Returning here disposes the session through the Using block, and the Finally
                    ' closes the wait form.
                    If filenames = fileInfo.Name Then Return True
                Next
                session.Dispose()
            End Using
            Return False
        Catch ex As Exception
            If lstResults IsNot Nothing Then lstResults.Items.Insert(0, "SFTP error: " + ex.Message.ToString)
            GridHelper.ShowTimedAlert("SFTP transfer error: " + ex.Message.ToString, 10000)
            Return False
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Function
    ''' <summary>
    ''' Removes the single remote file at PathAccept joined with filenames and returns True on
    ''' success.
    ''' </summary>
    Public Shared Function DeleteRemoteFile(PathAccept As String, filenames As String, myObject As ConnectionSettings, lstResults As DevExpress.XtraEditors.ListBoxControl) As Boolean
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            Using session = New WinSCP.Session()
                If lstResults IsNot Nothing Then lstResults.Items.Insert(0, "Start transfer...")
                Dim SessionOptions As WinSCP.SessionOptions = BuildSessionOptions(myObject)
                session.Open(SessionOptions)
                CurrentTargetFile = AppHelper.CombineUrlSegments(PathAccept, filenames)
                If lstResults IsNot Nothing Then lstResults.Items.Insert(0, "Deleting file " + filenames + " ...")
                Try
                    ' A failure to remove is caught here and logged to the list only, while
                    ' connection failures reach the outer catch, which also shows a timed alert.
                    session.RemoveFile(CurrentTargetFile)
                Catch
                    If lstResults IsNot Nothing Then
                        lstResults.Items.Insert(0, "File: " + filenames + " could not be deleted.")
                    End If
                    Return False
                End Try
                session.Dispose()
            End Using
            Return True
        Catch ex As Exception
            If lstResults IsNot Nothing Then lstResults.Items.Insert(0, "SFTP error: " + ex.Message.ToString)
            GridHelper.ShowTimedAlert("SFTP transfer error: " + ex.Message.ToString, 10000)
            Return False
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Function
    ''' <summary>
    ''' Returns True only when PathDir could not be listed and was then created. An existing
    ''' directory, or any failure to connect or create, returns False, and unlike the other methods
    ''' no wait form is shown.
    ''' </summary>
    Public Shared Function EnsureRemoteDirectory(PathDir As String, mysession As ConnectionSettings) As Boolean
        Try
            Using Session = New WinSCP.Session()
                Dim SessionOptions As WinSCP.SessionOptions = BuildSessionOptions(mysession)
                Session.Open(SessionOptions)
                Try
                    ' Listing is used as the existence test; any exception from it, not only a
                    ' missing directory, leads to the create attempt.
                    Session.ListDirectory(PathDir)
                Catch
                    ' If CreateDirectory throws, the outer catch shows the alert and the method
                    ' returns False.
                    Session.CreateDirectory(PathDir)
                    Return True
                End Try
            End Using
            Return False
        Catch ex As Exception
            GridHelper.ShowTimedAlert("CreateDirectory: " + ex.Message.ToString, 10000)
            Return False
        End Try
    End Function
End Class
