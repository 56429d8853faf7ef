' Builds a compressed backup archive of local databases, configuration folders and settings,
' uploads it to a remote FTP or SFTP server, and lists, downloads or deletes the archives kept
' there. Load checks licence and permission state, reads the working folder from the settings key,
' fills the remote file grid through LoadBackupDatabase_to_Ftp and proposes an output archive
' name. TransferButton_Click writes the zip, optionally adding a SQL Server backup or a
' server-supplied package, then uploads it over a WinSCP session built by
' VirtualMachine_Full_Ftp_Account, prunes older remote archives and reloads the grid. Every remote
' action opens its own session, and the PathTo, PathZipFile and PathZipSource fields hold whatever
' the last handler stored. When constructed with IsAuto true, the transfer starts as soon as the
' form is shown and ends by closing the application or scheduling a shutdown.
Imports DevExpress.XtraEditors.Repository
Imports System.IO
Imports System.IO.File
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO.Compression
Imports System.IO.Directory
Imports System.Security.Permissions
Imports DevExpress.XtraGrid.Columns
Imports WinSCP
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen
Imports System.Net

Public NotInheritable Class SftpTransferForm
    ''' <summary>
    ''' PathZipSource is the .bak path that the database section writes and adds to the archive; it
    ''' is assigned only in Load, and only when ReadSecondaryValue returns a non-blank name.
    ''' </summary>
    Dim Dir_Root, PathZipFile, PathZipSource As String
    ''' <summary>
    ''' Local working folder read from the "Zipfile" setting; the default output archive, temporary
    ''' zips, downloads and extracted packages are all placed under it.
    ''' </summary>
    Dim ZipFile As String
    Dim rp As RepositoryItemTextEdit
    ''' <summary>
    ''' Remote path of the last operation; each handler rebuilds it before use, so its value outside
    ''' a handler carries no meaning.
    ''' </summary>
    Dim PathTo As String
    ''' <summary>
    ''' Auto mode flag from the constructor: Shown starts the transfer, and the transfer's Finally
    ''' closes the application or schedules a shutdown.
    ''' </summary>
    Dim CheckBackupStatus As Boolean
    ''' <summary>
    ''' Database name from ReadSecondaryValue; a blank value or "X" skips the whole database backup
    ''' section of the transfer.
    ''' </summary>
    Dim LabelPathZip As String
    ''' <summary>
    ''' IsAuto is only stored here; nothing runs until Shown fires.
    ''' </summary>
    Public Sub New(Optional ByVal IsAuto As Boolean = False)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        CheckBackupStatus = IsAuto
    End Sub
    ''' <summary>
    ''' Runs the licence and permission checks first, then loads settings and the remote listing;
    ''' any exception becomes a timed alert, and translation is applied in Finally so it happens
    ''' even when loading fails.
    ''' </summary>
    Private Sub SftpTransferForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The form continues only when the helper's sentinel holds this exact value; otherwise
            ' the message is shown and Close is requested.
            If Not MainMenuHelper.SentinelValue = 784512 Then
                XtraMessageBox.Show("ไม่สามารถเรียกใช้โปรแกรมนี้ได้", "สิทธ์การใช้งาน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' An empty serial means no licence has been entered, and the serial is also part of
            ' every remote path and download query, so the form is closed.
            SerialLabel.Text = LicenseManager.ReadLicenseSerial()
            If SerialLabel.Text.Length = 0 Then
                XtraMessageBox.Show("ท่านยังไม่ได้ระบุ กรอกเลขบัตรประชาชน โดย Login ผ่าน API NKH server ในการใช้โปรแกรม", "สิทธ์การใช้งาน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            If FormLauncher.IsReady Then
                ' The expiry date is looked up by serial only when FormLauncher reports ready; a
                ' result equal to Nothing is treated as an unauthorised machine.
                Dim GetCustomerCheckSystem1 As Date = CDate(DataAccess.ExecuteScalarObject("Select ExpireDate From LicenseInfo Where Serial='" & SerialLabel.Text & "'"))
                If GetCustomerCheckSystem1 = Nothing Then
                    XtraMessageBox.Show("สิทธิ์ของ API ท่าน โดยการใช้เครื่องนี้ ไม่ได้รับอนุญาต โปรดล็อกออกจากระบบนี้ และ Login ใหม่อีกครั้ง", "สิทธ์การใช้งาน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                End If
            End If
            ' Edition zero closes the form; elsewhere Edition is also the number of remote
            ' archives kept after an upload.
            If LicenseManager.Edition = 0 Then XtraMessageBox.Show("เครื่องนี้ยังไม่ระบุว่าเป็นเครื่องของบริษัท หรือ พนักงาน  <<พนักงาน ไม่อนุญาตให้อัพโหลดไฟล์ >>", "สิทธ์การใช้งาน", MessageBoxButtons.OK, MessageBoxIcon.Error) : Me.Close()
            ' Feature 193 in the "Configuration" group must be allowed, otherwise a translated
            ' permission message with the code is shown and the form closes.
            If Not MainMenuHelper.IsFeatureAllowed(193, "Configuration") Then XtraMessageBox.Show(TranslationModule.Translate("Permission") & 193 & " " & AppHelper.AppInfo, TranslationModule.Translate("สิทธ์การใช้งาน"), MessageBoxButtons.OK, MessageBoxIcon.Error) : Me.Close()
            ' Restores the saved window bounds, with 755 by 670 as the default size.
            FormLauncher.RestoreFormBounds(Me, 755, 670)
            Dir_Root = CStr(DataAccess.SettingsKey.GetValue("FileBackupTMP", String.Empty))
            ZipFile = CStr(DataAccess.SettingsKey.GetValue("Zipfile", String.Empty))
            AppHelper.EnsureDataFolder(False)
            ' The remote listing is loaded before the output name is built, so the grid row count
            ' is ready for the label and for pruning.
            LoadBackupDatabase_to_Ftp()

            LabelPathZip = DataAccess.ReadSecondaryValue()
            ' Example: for database "Shop" and a time of "10:15:30", the file becomes
            ' "<ZipFile>\Shop_<long date>101530.bak"; removing the colons keeps the name valid on
            ' Windows.
            If LabelPathZip.Trim.Length > 0 Then PathZipSource = AppHelper.CombinePathSegments(ZipFile, DataAccess.ReadSecondaryValue() & "_" & AppHelper.GetTodayLongDate() & AppHelper.GetTimeOfDayText().Replace(":", String.Empty) & ".bak")

            LocalPathEdit.Text = MainMenuHelper.ServerAddress
            ' The default archive name has no extension and ends in "_11"; the upload derives the
            ' remote file name from it.
            OutputFileEdit.Text = AppHelper.CombinePathSegments(ZipFile, "Backup_" & AppHelper.GetTodayLongDate() & AppHelper.GetTimeOfDayText().Replace(":", String.Empty) & "_11")

            ' The icon reflects DataAccess.IsDirty; when dirty, the browse and view buttons below
            ' are also hidden.
            If DataAccess.IsDirty Then
                Me.StatusIcon.Image = ImageResources.GetBitmap03()
            Else
                Me.StatusIcon.Image = ImageResources.GetBitmap153()
            End If

            MakeControlImageUploadWhenEveryCheck(Not DataAccess.IsDirty)

        Catch Ex As Exception
            GridHelper.ShowTimedAlert("ERROR 189 Error to open form " & Ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so controls are translated even after a failed load.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' In auto mode, Refresh paints the form before the long synchronous transfer blocks the UI
    ''' thread; Nothing is passed because the click handler ignores sender and e.
    ''' </summary>
    Private Sub SftpTransferForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.CheckBackupStatus Then
            Me.Refresh()
            TransferButton_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides only the two local path buttons; callers pass the negated dirty state.
    ''' </summary>
    Private Sub MakeControlImageUploadWhenEveryCheck(IsVisible As Boolean)
        Me.ViewPathButton.Visible = IsVisible
        Me.BrowsePathButton.Visible = IsVisible
    End Sub

    Private Sub BrowsePathButton_Click(sender As Object, e As EventArgs) Handles BrowsePathButton.Click
        LocalPathEdit.Text = AppHelper.BrowseForFolderUntilValid(LocalPathEdit.Text)
    End Sub
    Private Sub ViewPathButton_Click(sender As Object, e As EventArgs) Handles ViewPathButton.Click
        AppHelper.OpenDirectoryPath(LocalPathEdit.Text)
    End Sub
    Private Sub OpenFolderButton_Click(sender As Object, e As EventArgs) Handles OpenFolderButton.Click
        Process.Start(System.IO.Path.GetDirectoryName(OutputFileEdit.Text))
    End Sub
    ''' <summary>
    ''' The default of False disables the buttons; the transfer calls it with True in its Finally so
    ''' they come back on every exit path.
    ''' </summary>
    Private Sub FreezeEditNonProcess(Optional ByVal IsUnfreeze As Boolean = False)
        RefreshButton.Enabled = IsUnfreeze
        DownloadButton.Enabled = IsUnfreeze
        DeleteButton.Enabled = IsUnfreeze
        TransferButton.Enabled = IsUnfreeze
        Refresh()
    End Sub
    ''' <summary>
    ''' Builds the archive and uploads it. The database section, the config folders, the database
    ''' file, a registry export and two optional folders are all written into a single zip. Every
    ''' early Exit Sub still passes through the outer Finally, which re-enables buttons and, in auto
    ''' mode, ends the application.
    ''' </summary>
    Private Sub TransferButton_Click(sender As Object, e As EventArgs) Handles TransferButton.Click
        Try
            ' An empty output path stops before anything is disabled or written.
            If OutputFileEdit.Text.Length = 0 Then GridHelper.ShowTimedAlert("No file to upload", 10000) : Exit Sub
            FreezeEditNonProcess(False)
            LogList.Items.Clear()
            HiddenIcon.Visible = False
            HiddenIcon.Image = ImageResources.BitmapResource006()
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            LogList.Items.Insert(0, "เลือกตัวเลือก " & ZipFile)
            AppHelper.EnsureDataFolder(True)
            ' FileMode.Create truncates an existing archive of the same name; the zip is only
            ' complete once both Using blocks end, which is why its size is read afterwards.
            Using zipFilea As FileStream = New FileStream(OutputFileEdit.Text, FileMode.Create)
                Using zipArchive As ZipArchive = New ZipArchive(zipFilea, ZipArchiveMode.Create)
                    LabelPathZip = DataAccess.ReadSecondaryValue()
                    ' Blank or "X" skips to the folder collection; both sides of And are always
                    ' evaluated.
                    If LabelPathZip.Trim.Length > 0 And Not LabelPathZip = "X" Then
                        Try
                            If CBool(DataAccess.TestActiveConnection(False)) Then
                                DataAccess.ConnectionString = DataAccess.BuildStatusText(True)
                                ' IsSetupDone chooses the path: when true, the server is asked for
                                ' a package to download; when false, a local BACKUP DATABASE is
                                ' run into PathZipSource.
                                If DataAccess.IsSetupDone Then
                                    Dim LogImportMessageSOLBETOR As String = String.Empty
                                    Dim SuccessImportMessageSOLBETOR As String = String.Empty
                                    Dim Checked_Complete_For_ThisMonth As String = String.Empty
                                    Try
                                        LogList.Items.Insert(0, ("ตรวจสอบการอัพโหลด หรือ นำเข้า Excel รอบนี้ของศูนย์บริการ หรือ หน่วยจำลองนี้"))
                                        DataAccess.ReopenConnection(DataAccess.CommandConnection)
                                        ' The function is called with the serial as @YearMonth and
                                        ' reports through output parameters whether this period
                                        ' has already been recorded.
                                        Dim SqlCmd2 As New SqlClient.SqlCommand("Select * From ConfigSynchronize_Min_Config_Upload_Excel(@YearMonth)", DataAccess.CommandConnection)
                                        SqlCmd2.CommandType = CommandType.StoredProcedure
                                        SqlCmd2.Parameters.Add("@YearMonth", SqlDbType.VarChar, 7)
                                        SqlCmd2.Parameters("@YearMonth").Value = SerialLabel.Text
                                        SqlCmd2.Parameters.Add("@CheckCommand_Id", SqlDbType.VarChar, -1)
                                        SqlCmd2.Parameters("@CheckCommand_Id").Direction = ParameterDirection.Output
                                        SqlCmd2.Parameters.Add("@IsSuccess", SqlDbType.[Bit])
                                        SqlCmd2.Parameters("@IsSuccess").Direction = ParameterDirection.Output
                                        SqlCmd2.Parameters.Add("@SuccessImportMessageSOLBETOR", SqlDbType.VarChar, 250)
                                        SqlCmd2.Parameters("@SuccessImportMessageSOLBETOR").Direction = ParameterDirection.Output
                                        SqlCmd2.Parameters.Add("@LogImportMessageSOLBETOR", SqlDbType.VarChar, 250)
                                        SqlCmd2.Parameters("@LogImportMessageSOLBETOR").Direction = ParameterDirection.Output
                                        SqlCmd2.ExecuteNonQuery()
                                        ' A null or empty check id means nothing is recorded yet
                                        ' for this period; combined with @IsSuccess, this allows
                                        ' the run to continue.
                                        If Not SqlCmd2.Parameters("@CheckCommand_Id").Value Is DBNull.Value Then Checked_Complete_For_ThisMonth = CStr(SqlCmd2.Parameters("@CheckCommand_Id").Value)
                                        Dim OutputResMessage_11 As Boolean = CBool(SqlCmd2.Parameters("@IsSuccess").Value)
                                        ' start checked uploaded ever month 
                                        If OutputResMessage_11 And Checked_Complete_For_ThisMonth.Length = 0 Then
                                            ' The names cross over: the "success" output goes into
                                            ' LogImportMessageSOLBETOR, which becomes the query
                                            ' URL base, and the "log" output goes into
                                            ' SuccessImportMessageSOLBETOR, which becomes the
                                            ' download URL base.
                                            If Not SqlCmd2.Parameters("@SuccessImportMessageSOLBETOR").Value Is DBNull.Value Then LogImportMessageSOLBETOR = CStr(SqlCmd2.Parameters("@SuccessImportMessageSOLBETOR").Value)
                                            If Not SqlCmd2.Parameters("@LogImportMessageSOLBETOR").Value Is DBNull.Value Then SuccessImportMessageSOLBETOR = CStr(SqlCmd2.Parameters("@LogImportMessageSOLBETOR").Value)
                                        Else ' if uploaded. 
                                            ' Already uploaded: the wait form is closed and the
                                            ' handler returns; the Using blocks still dispose the
                                            ' partly written zip, and the outer Finally still
                                            ' runs.
                                            SplashScreenManager.CloseForm(False)
                                            LogList.Items.Insert(0, "This month has already been uploaded")
                                            Exit Sub
                                        End If
                                        ' end checked uploaded ever month 
                                    Catch Ex1 As Exception
                                        ' A failure in this check is only shown, and execution
                                        ' continues to the web query with whatever strings were
                                        ' set, possibly empty.
                                        GridHelper.ShowTimedAlert("ERROR 189 Upload " & Ex1.Message.ToString, 10000)
                                    End Try
                                    LogList.Items.Insert(0, ("วันที่เริ่มต้นหลักๆ 1 -1 ของปีนี้ ตรวจสอบข้อมูลที่ยังไม่ได้ Upload ใน 5 เดือนที่ผ่านมา นับ จากเดือนนี้ ไที่เริ่มต้น ID "))
                                    LogList.Items.Insert(0, ("บันทึกข้อมูลการอัพโหลด ที่นำเข้า Excel ในเมนู:System เลือกเมนู Upload ที่จะ นำเข้าจากหน่วยจำลองของศูนย์บริการนี้ "))
                                    Me.Refresh()
                                    Try
                                        Dim IsSuccessAction As String = String.Empty
                                        Dim Runstart_Month As String = DataAccess.ReadSecondaryValue()
                                        Dim web_to_source As String = LogImportMessageSOLBETOR & "?serial=" & SerialLabel.Text & "&key=" & Runstart_Month
                                        Dim request As HttpWebRequest = WebRequest.CreateHttp(web_to_source)
                                        Dim resp As HttpWebResponse
                                        Try
                                            ' On a WebException, the error response is used so
                                            ' that non-200 statuses reach the status test; if no
                                            ' response exists, resp is Nothing and the resulting
                                            ' exception is handled by the Ex2 catch.
                                            resp = request.GetResponse()
                                        Catch erp As WebException
                                            resp = erp.Response
                                        End Try
                                        If resp.StatusCode = HttpStatusCode.OK Then
                                            Dim Stream As IO.Stream = resp.GetResponseStream()
                                            Dim reader As New StreamReader(Stream, System.Text.Encoding.UTF8)
                                            LogList.Items.Insert(0, "ขณะนี้ กำลังส่งข้อมูลที่เชื่อมโยงถึงบริษัท กับ web serverเพื่อ ตรวจสอบข้อมูลที่จะ อัพโหลดใน เดือน-ปี.ต่างๆ")
                                            Dim Reads As String = reader.ReadToEnd()
                                            resp.Close()
                                            reader.Close()

                                            ' The reply is scanned as plain text for the first tag
                                            ' pair rather than parsed. An IsSuccess tag means
                                            ' there is nothing to fetch, and the handler returns
                                            ' here without uploading.
                                            If Reads.Contains("<IsSuccess>") Then
                                                Dim n1 As Integer = Reads.ToString.IndexOf("<IsSuccess>")
                                                Dim n2 As Integer = Reads.ToString.IndexOf("</IsSuccess>")
                                                ' Example: for "<IsSuccess>Done</IsSuccess>", n1 is
                                                ' 0, n2 is 15 and the tag length is 11, so
                                                ' Substring(11, 4) yields "Done".
                                                IsSuccessAction = Reads.Substring(n1 + "<IsSuccess>".Length, n2 - n1 - "<IsSuccess>".Length)
                                                LogList.Items.Insert(0, "Status Result>> " & IsSuccessAction)
                                                Exit Sub
                                            ElseIf Reads.Contains("<Action_Error>") Then
                                                Dim n1 As Integer = Reads.ToString.IndexOf("<Action_Error>")
                                                Dim n2 As Integer = Reads.ToString.IndexOf("</Action_Error>")
                                                ' The Action_Error value is treated as a file name,
                                                ' which is appended both to the download URL base
                                                ' and to the local working folder.
                                                IsSuccessAction = Reads.Substring(n1 + "<Action_Error>".Length, n2 - n1 - "<Action_Error>".Length)
                                                Dim Syn_Complete As String = AppHelper.CombineUrlSegments(SuccessImportMessageSOLBETOR, IsSuccessAction)
                                                Dim ZipTmp13 As String = AppHelper.CombinePathSegments(ZipFile, IsSuccessAction)
                                                LogList.Items.Insert(0, (TranslationModule.Translate("Downloading ") & ZipTmp13))
                                                SplashScreenManager.CloseForm(False)
                                                ' IsInsideFolder rejects names such as "..\x.zip"
                                                ' that would resolve outside ZipFile before anything
                                                ' is written; the download reports progress on the
                                                ' form's bar and labels.
                                                If IsInsideFolder(ZipFile, ZipTmp13) AndAlso FileDownloader.DownloadFile(Syn_Complete, ZipTmp13, TransferProgress, VersionLabel, HiddenLabel, True, False) Then
                                                    LogList.Items.Insert(0, (TranslationModule.Translate("Download complete ") & ZipTmp13))
                                                    LogList.Items.Insert(0, (TranslationModule.Translate("Backup path ") & PathZipSource))
                                                    ' The downloaded package is unpacked into the
                                                    ' working folder, which is also where PathZipSource
                                                    ' is expected to exist.
                                                    ArchiveService.ExtractAllEntries(ZipTmp13, ZipFile)
                                                    Try
                                                        ' The entry name is the full .bak path itself; if
                                                        ' adding it fails, the .bak is first packed into
                                                        ' "<bak>_11" via ZipFileWithPassword with an empty
                                                        ' password, and that file is added instead.
                                                        ZipFileExtensions.CreateEntryFromFile(zipArchive, PathZipSource, PathZipSource, CompressionLevel.Optimal)
                                                    Catch Ex As Exception
                                                        LogList.Items.Insert(0, ("ERROR 189 Upload " & Ex.Message.ToString))
                                                        Dim tmp As String = PathZipSource & "_11"
                                                        If ArchiveService.ZipFileWithPassword(PathZipSource, tmp, String.Empty) Then ZipFileExtensions.CreateEntryFromFile(zipArchive, tmp, tmp, CompressionLevel.Optimal)
                                                    End Try
                                                    LogList.Items.Insert(0, ("ZipFileExtensions Path:" & PathZipSource))
                                                    LogList.Refresh()
                                                    LogList.Items.Insert(0, TranslationModule.Translate("Zip completed"))
                                                Else
                                                    LogList.Items.Insert(0, TranslationModule.Translate("Download failed"))
                                                End If

                                            End If
                                        Else
                                            resp.Close()
                                            LogList.Items.Insert(0, "Unable to contact the web server")
                                        End If
                                    Catch Ex2 As Exception
                                        GridHelper.ShowTimedAlert(Ex2.Message.ToString, 10000)
                                        LogList.Items.Insert(0, Ex2.Message.ToString)
                                    Finally
                                        SplashScreenManager.CloseForm(False)
                                    End Try
                                Else
                                    ' SQL Server writes BACKUP TO DISK on its own machine, so
                                    ' PathZipSource must also be readable from here for
                                    ' CreateEntryFromFile to find it; WITH INIT overwrites any
                                    ' earlier backup set in that file.
                                    Using S3 As New SqlClient.SqlConnection(DataAccess.ConnectionString)
                                        S3.Open()
                                        Using CmdMCompany As New SqlClient.SqlCommand
                                            CmdMCompany.CommandType = CommandType.Text
                                            CmdMCompany.CommandText = "BACKUP DATABASE [" & LabelPathZip & "] TO DISK = N'" & PathZipSource & "' WITH INIT, NAME = N'" & LabelPathZip & "'"
                                            CmdMCompany.Connection = S3
                                            LogList.Items.Insert(0, ("Sql Command in Backup is :" & PathZipSource))
                                            CmdMCompany.ExecuteNonQuery()
                                        End Using
                                    End Using
                                    LogList.Items.Insert(0, ("Result of Sql Command return for ftp:" & LabelPathZip & "View"))
                                    Try
                                        ' Same fallback as in the package branch: on failure, the
                                        ' .bak is zipped to "<bak>_11", and that file is added.
                                        ZipFileExtensions.CreateEntryFromFile(zipArchive, PathZipSource, PathZipSource, CompressionLevel.Optimal)
                                    Catch Ex As Exception
                                        LogList.Items.Insert(0, ("ERROR 189 Upload " & Ex.Message.ToString))
                                        Dim tmp As String = PathZipSource & "_11"
                                        If ArchiveService.ZipFileWithPassword(PathZipSource, tmp, String.Empty) Then ZipFileExtensions.CreateEntryFromFile(zipArchive, tmp, tmp, CompressionLevel.Optimal)
                                    End Try
                                    LogList.Items.Insert(0, ("ZipFileExtensions Path:" & PathZipSource))
                                    LogList.Refresh()
                                End If
                            Else
                                LogList.Items.Insert(0, "Unable to connect to the database")
                            End If
                        Catch Ex As Exception
                            ' Any unhandled error in the database section ends the whole handler
                            ' before folders are collected or anything is uploaded.
                            LogList.Items.Insert(0, ("ERROR " & Ex.Message.ToString))
                            Exit Sub
                        End Try
                    End If

                    Dim Dir_Root_SDS_Child As String
                    ' ControlTypeName must be "Config" when the reader is opened; the loop then
                    ' reuses the same property to hold each folder path.
                    DataAccess.ControlTypeName = "Config"
                    LogList.Items.Insert(0, "Collecting data folders")
                    LogList.Refresh()
                    ' Reads every ConfigurationPath row from the local database file named by
                    ' MainMenuHelper.DatabaseName.
                    Dim LocalConnection As OleDbDataReader = DataAccess2.ExecuteReaderOnDatabase(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, "Select ConfigurationPath From config")
                    Try
                        If LocalConnection.HasRows Then
                            Do While LocalConnection.Read()
                                ' Each row names a folder under ServerAddress; an existing folder
                                ' is zipped to "<ZipFile>\<path>_11" and added, while a missing
                                ' one is skipped silently.
                                DataAccess.ControlTypeName = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, LocalConnection("ConfigurationPath"))
                                Dir_Root_SDS_Child = AppHelper.CombinePathSegments(ZipFile, LocalConnection("ConfigurationPath") & "_11")
                                If IO.Directory.Exists(DataAccess.ControlTypeName) Then
                                    ArchiveService.ZipDirectoryContents(DataAccess.ControlTypeName, Dir_Root_SDS_Child, True)
                                    ZipFileExtensions.CreateEntryFromFile(zipArchive, Dir_Root_SDS_Child, Dir_Root_SDS_Child, CompressionLevel.Optimal)
                                End If
                            Loop
                        End If
                    Finally
                        ' Closing in Finally releases the reader even when Read or zipping throws.
                        LocalConnection.Close()
                    End Try

                    LogList.Items.Insert(0, "ZipFileExtensions จัดเตรียม database ชั่วคราว:")
                    LogList.Refresh()
                    ' The local database file itself is added, using its full path as the entry
                    ' name.
                    ZipFileExtensions.CreateEntryFromFile(zipArchive, MainMenuHelper.DatabaseName, MainMenuHelper.DatabaseName, CompressionLevel.Optimal)
                    Try
                        Dim ServerLine, ServerLineCmb As String
                        ' The hive matches where the settings key lives; the key and the target
                        ' "<serial>.reg" path are passed to RunShellWithArguments, and that file
                        ' is then added.
                        If DataAccess.UseMachineHive Then
                            ServerLine = "HKEY_LOCAL_MACHINE\" & DataAccess.RegistryPath
                        Else
                            ServerLine = "HKEY_CURRENT_USER\" & DataAccess.RegistryPath
                        End If
                        ServerLineCmb = AppHelper.CombinePathSegments(ZipFile, SerialLabel.Text & ".reg")
                        AppHelper.RunShellWithArguments(ServerLine, ServerLineCmb)
                        LogList.Items.Insert(0, "ZipFileExtensions ทำไฟล์ Database InfoLine At:")
                        LogList.Refresh()
                        ZipFileExtensions.CreateEntryFromFile(zipArchive, ServerLineCmb, ServerLineCmb, CompressionLevel.Optimal)
                    Catch Ex As Exception
                        ' A failed registry export is only shown; the archive keeps the entries
                        ' already added.
                        GridHelper.ShowTimedAlert("ERROR " & Ex.Message.ToString, 10000)
                    End Try

                    ' From here on, MainMenuHelper.UserName holds the folder from the "PathTo"
                    ' setting, which is zipped as "PrintHtml" when it exists.
                    MainMenuHelper.UserName = CStr(DataAccess.SettingsKey.GetValue("PathTo", String.Empty))
                    If Directory.Exists(MainMenuHelper.UserName) Then
                        LogList.Items.Insert(0, ("การย้ายไฟล์ ของ ความก้าวหน้า " & MainMenuHelper.UserName))
                        Dir_Root_SDS_Child = AppHelper.CombinePathSegments(ZipFile, "PrintHtml")
                        ArchiveService.CreateZipFromDirectory(MainMenuHelper.UserName, Dir_Root_SDS_Child)
                        ZipFileExtensions.CreateEntryFromFile(zipArchive, Dir_Root_SDS_Child, Dir_Root_SDS_Child, CompressionLevel.Optimal)
                    Else
                        LogList.Items.Insert(0, ("SQL Backup Server Tmp=" & MainMenuHelper.UserName & " ไม่ได้สร้างโฟลเดอร์นี้ไว้ :"))
                        LogList.Refresh()
                    End If

                    ' The "PathToTxnJob" folder is zipped as "Data" when present; otherwise only a
                    ' log line is written.
                    Dim CheckOrder As String = CStr(DataAccess.SettingsKey.GetValue("PathToTxnJob", String.Empty))
                    If Directory.Exists(CheckOrder) Then
                        LogList.Items.Insert(0, ("การย้ายไฟล์ ของ Orders " & CheckOrder))
                        Dir_Root_SDS_Child = AppHelper.CombinePathSegments(ZipFile, "Data")
                        ArchiveService.ZipDirectoryContents(CheckOrder, Dir_Root_SDS_Child, True)
                        ZipFileExtensions.CreateEntryFromFile(zipArchive, Dir_Root_SDS_Child, Dir_Root_SDS_Child, CompressionLevel.Optimal)
                    Else
                        LogList.Items.Insert(0, ("ไม่สร้างโฟรเดอร์ย่อย Customer Orders this:" & CheckOrder & " ไม่ได้สร้างโฟลเดอร์นี้ไว้ :"))
                        LogList.Refresh()
                    End If
                End Using
            End Using
            LogList.Items.Insert(0, ("Sql Command in Backup is :" & OutputFileEdit.Text))
            LogList.Refresh()
            Dim FileL As New FileInfo(OutputFileEdit.Text)
            ' Size in kilobytes rounded to two places; for example, 2560 bytes shows as 2.5.
            LogList.Items.Insert(0, ("ขนาดไฟล์ที่ถูก บีบอัด ไฟล์: " & Math.Round(FileL.Length / 1024, 2, MidpointRounding.AwayFromZero) & " kByte"))
            SplashScreenManager.CloseForm(False)
            ' The upload needs the finished archive on disk; without it, the handler stops here
            ' after an alert.
            If Not IO.File.Exists(OutputFileEdit.Text) Then
                GridHelper.ShowTimedAlert("ไม่พบไฟล์ " & OutputFileEdit.Text & " เพื่อทำการอัพโหลด", 10000)
                Exit Sub
            End If
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim VirtualMachine_Ftp_Account_Get As New WinSCP.Session()
            Using VirtualMachine_Ftp_Account_Get
                ' Setup session options
                LogList.Items.Insert(0, "Clear old process ")
                ' The bar runs from 0 to 100 because FileTransferProgress scales the overall
                ' fraction by 100.
                TransferProgress.Properties.Step = 1
                TransferProgress.Properties.PercentView = True
                TransferProgress.Properties.Maximum = 100
                TransferProgress.Properties.Minimum = 0
                TransferProgress.EditValue = 0
                ' for file completed! more than file.
                AddHandler VirtualMachine_Ftp_Account_Get.FileTransferProgress, AddressOf FileTransferProgress
                ' If VirtualMachine_Full_Ftp_Account returned Nothing, Open throws, and the outer
                ' catch records the message.
                VirtualMachine_Ftp_Account_Get.Open(VirtualMachine_Full_Ftp_Account())
                PathZipFile = OutputFileEdit.Text
                ' Example: folder "backups", serial "S1" and output "...\Backup_X_11" (no
                ' extension, so the whole name is kept) give a remote name of "Backup_X_11_11"
                ' under "backups/S1", joined by CombineUrlSegments.
                PathTo = AppHelper.CombineUrlSegments(LicenseManager.ContactEmail & "/" & SerialLabel.Text, Path.GetFileNameWithoutExtension(PathZipFile)) & "_11"
                LogList.Items.Insert(0, ("upload ftp " & PathZipFile & " To " & PathTo & " ..."))
                SplashScreenManager.CloseForm(False)

                Dim Option19 As New WinSCP.TransferOptions
                Option19.TransferMode = TransferMode.Binary
                Dim Result14 As TransferOperationResult
                ' remove is False, so the local archive stays; Check throws on any failed
                ' transfer, which skips pruning and goes to the outer catch.
                Result14 = VirtualMachine_Ftp_Account_Get.PutFiles(PathZipFile, PathTo, False, Option19)
                Result14.Check()
                ' Print results
                For Each transfer0 As TransferEventArgs In Result14.Transfers
                    LogList.Items.Insert(0, "Upload " & transfer0.FileName & " Completed")
                Next

                ' ** LOOP ******** delete another folder you want.
                If FilesView.DataRowCount >= LicenseManager.Edition Then
                    For index As Integer = LicenseManager.Edition - 1 To FilesView.DataRowCount - 1
                        Dim valueSend As String = CStr(FilesView.GetRowCellValue(index, FilesView.Columns("FileName")))
                        ' An empty name stops pruning and returns at once, which also skips the
                        ' success steps below; the Finally still runs.
                        If AppHelper.IsNullOrEmptyValue(valueSend) Then
                            LogList.Items.Insert(0, "หยุดการลบไฟล์ >> รอยต่อ  Folder ไม่สมบูรณ์ " & valueSend)
                            Exit Sub
                        End If
                        PathTo = AppHelper.CombineUrlSegments(LicenseManager.ContactEmail & "/" & SerialLabel.Text, valueSend)
                        Dim Option15 As WinSCP.RemovalOperationResult = VirtualMachine_Ftp_Account_Get.RemoveFiles(PathTo)
                        If Option15.IsSuccess Then
                            LogList.Items.Insert(0, "Cleard Files " & valueSend)
                        Else
                            LogList.Items.Insert(0, "Remove Files " & valueSend & " เกิดข้อผิดพลาด")
                        End If
                    Next
                End If
                VirtualMachine_Ftp_Account_Get.Dispose()
            End Using
            ' Success steps: clearing MAIN_AUTO_BACKUP marks the run as clean (the catch stores
            ' the error text there instead), and the grid is reloaded to show the new archive.
            LicenseManager.IsLocked = True
            DataAccess.SettingsKey.SetValue("MAIN_AUTO_BACKUP", String.Empty, Microsoft.Win32.RegistryValueKind.String)
            HiddenIcon.Image = ImageResources.GetBitmap1153()
            LoadBackupDatabase_to_Ftp()
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            HiddenIcon.Image = ImageResources.BitmapResource006()
            DataAccess.SettingsKey.SetValue("MAIN_AUTO_BACKUP", ex.Message.ToString, Microsoft.Win32.RegistryValueKind.String)
            GridHelper.ShowTimedAlert("ERROR 122" & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
            HiddenIcon.Visible = True
            FreezeEditNonProcess(True)
            ' In auto mode, this runs after success or failure alike. When the
            ' MAIN_STARTUP_APP_FORM2ACTIVE setting equals 1, Windows is told to shut down in 60
            ' seconds; otherwise only the application ends.
            If CheckBackupStatus Then
                If DataAccess.SettingsKey.GetValue("MAIN_STARTUP_APP_FORM2ACTIVE", False) = 1 Then
                    Process.Start("shutdown.exe", "/s /t 60")
                Else
                    AppHelper.ShutdownApplication()
                End If
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Both paths are made absolute, and a separator is appended to the base so that "C:\Tmp2\a"
    ''' does not count as inside "C:\Tmp"; an empty base means the current directory, and the
    ''' comparison ignores case.
    ''' </summary>
    Private Shared Function IsInsideFolder(ByVal baseFolder As String, ByVal candidate As String) As Boolean
        Dim basePath As String = Path.GetFullPath(If(String.IsNullOrEmpty(baseFolder), ".", baseFolder))
        If Not basePath.EndsWith(Path.DirectorySeparatorChar.ToString()) Then basePath &= Path.DirectorySeparatorChar
        Dim fullPath As String = Path.GetFullPath(candidate)
        Return fullPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
    End Function
    ''' <summary>
    ''' OverallProgress is a fraction, so 0.42 becomes 42 on the bar; DoEvents lets the form repaint
    ''' while the transfer runs on the UI thread.
    ''' </summary>
    Private Sub FileTransferProgress(sender As Object, e As FileTransferProgressEventArgs)
        Try
            TransferProgress.EditValue = CInt(e.OverallProgress * 100)
            TransferProgress.Refresh()
            Application.DoEvents()
        Catch Ex As Exception
            GridHelper.ShowTimedAlert("ERROR 189-1011 Upload " & Ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Shared across all instances; it remembers the last file name so that the console output
    ''' starts a new line when the file changes.
    ''' </summary>
    Private Shared PreviousFile As String
    Private Sub ConsoleTransferProgress(sender As Object, e As FileTransferProgressEventArgs)
        If (PreviousFile IsNot Nothing) AndAlso (PreviousFile <> e.FileName) Then Console.WriteLine()
        ' Print progress
        Console.Write("The modified information of the remote directory is now cached." & vbCrLf & "- - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - -" & vbCrLf & "Third session to upload a file" & vbCrLf & "- - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - " & vbCrLf & vbCrLf & "{0} ({1:P0})", e.FileName, e.FileProgress)
        PreviousFile = e.FileName
    End Sub
    ''' <summary>
    ''' Connection settings come from LicenseManager properties. Tier 1 selects plain FTP; any other
    ''' tier selects SFTP and pins the host key fingerprint. A non-numeric CustomerEmail makes CInt
    ''' throw, in which case an alert is shown and Nothing is returned, so the caller's Open fails.
    ''' </summary>
    Private Function VirtualMachine_Full_Ftp_Account() As SessionOptions
        Try
            Dim VirtualMachine_Ftp_Account_Get As New WinSCP.SessionOptions
            With VirtualMachine_Ftp_Account_Get
                If LicenseManager.Tier = 1 Then
                    .Protocol = Protocol.Ftp
                Else
                    .Protocol = Protocol.Sftp
                    .SshHostKeyFingerprint = LicenseManager.ContactName
                End If
                .HostName = LicenseManager.CustomerName
                .UserName = LicenseManager.CustomerRegion
                .Password = LicenseManager.CustomerPhone
                .PortNumber = CInt(LicenseManager.CustomerEmail)
                .Timeout = TimeSpan.FromSeconds(10)
            End With
            Return VirtualMachine_Ftp_Account_Get
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ERROR 122-1011" & ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' The button stays disabled if loading throws, although LoadBackupDatabase_to_Ftp catches its
    ''' own errors.
    ''' </summary>
    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        Try
            RefreshButton.Enabled = False
            LoadBackupDatabase_to_Ftp()
            RefreshButton.Enabled = True
        Catch EX As Exception
            GridHelper.ShowTimedAlert("ERROR 189-1013 Upload " & EX.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch on each call: a new table replaces the old data source, the
    ''' remote folder "&lt;ContactEmail&gt;/&lt;serial&gt;" is listed, and the rows are sorted by
    ''' DateTime, newest first, which the post-upload pruning relies on.
    ''' </summary>
    Private Sub LoadBackupDatabase_to_Ftp()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim data_table As DataTable
            data_table = New DataTable("Files")
            DataAccess.AddStringColumn(data_table, "FileName", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDateColumn(data_table, "DateTime", False)
            DataAccess.AddDecimalColumn(data_table, "Size", True, String.Empty, 0, -1)
            Me.FilesGrid.DataSource = data_table
            FilesView.Columns("FileName").Width = 200
            FilesView.Columns("DateTime").Width = 80
            FilesView.Columns("Size").Width = 70
            FilesView.Columns("Size").Caption = "KBytes"
            'List all files on server in one directory
            Dim VirtualMachine_Ftp_Account_Get As New WinSCP.Session()
            Using VirtualMachine_Ftp_Account_Get
                ' Setup session options
                LogList.Items.Insert(0, "Open Success")
                VirtualMachine_Ftp_Account_Get.Open(VirtualMachine_Full_Ftp_Account())
                PathTo = LicenseManager.ContactEmail & "/" & SerialLabel.Text
                Dim directory = VirtualMachine_Ftp_Account_Get.ListDirectory(PathTo)
                For Each file15 As RemoteFileInfo In directory.Files
                    ' The parent entry ".." is skipped; each other entry is added through a new
                    ' row that becomes the focused row, so FocusedRowHandle addresses it.
                    If Not file15.Name.ToString = ".." Then
                        FilesView.AddNewRow()
                        FilesView.SetRowCellValue(FilesView.FocusedRowHandle, FilesView.Columns("FileName"), file15.Name)
                        FilesView.SetRowCellValue(FilesView.FocusedRowHandle, FilesView.Columns("DateTime"), file15.LastWriteTime)
                        ' The size is shown in kilobytes; for example, 2048 bytes becomes 2.
                        FilesView.SetRowCellValue(FilesView.FocusedRowHandle, FilesView.Columns("Size"), (file15.Length / 1024))
                        FilesView.UpdateCurrentRow()
                    End If
                Next
            End Using
            LogList.Items.Insert(0, "ขณะนี้ เก็บข้อมูล sales reciept ไว้ที่ 7 วัน SalesReceipt ID ในการคงการพิมพ์क्याव ครบ 200 รายการ ถือว่าเพียงพอ (*Sqlserver2008ขึ้นไป)")

            ' The Size column is given a two-decimal editor and format; the DateTime column shows
            ' day, full month name and year separated by double dashes.
            rp = GridHelper.CreatePrecisionTextEdit(2, 2)
            FilesGrid.RepositoryItems.Add(rp)
            FilesView.Columns("Size").ColumnEdit = rp
            GridHelper.FormatNumericColumnDecimals(FilesView, "Size", 2)
            Dim repo As New RepositoryItemTimeEdit
            repo.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            repo.EditFormat.FormatString = "dd--MMMM--yyyy"
            repo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            repo.DisplayFormat.FormatString = "dd--MMMM--yyyy"
            FilesView.Columns("DateTime").ColumnEdit = repo
            ' Wrapping the sort change in Begin/EndDataUpdate re-sorts once; EndDataUpdate sits in
            ' Finally so updates resume even if a column is missing.
            FilesView.BeginDataUpdate()
            Try
                FilesView.ClearSorting()
                FilesView.Columns("DateTime").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            Finally
                FilesView.EndDataUpdate()
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ERROR 189 Upload " & ex.Message.ToString, 10000)
        Finally
            ' Runs even on failure, so the label always shows the current row count and the
            ' Edition value.
            FileCountLabel.Text = "รายการอัพโหลดทั้งหมด " & FilesView.DataRowCount.ToString & "  รออัพโหลด " & LicenseManager.Edition.ToString & " รายการ  คลิก x2 เพื่อดู"
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Downloads the focused archive into the working folder. The local target must pass
    ''' IsInsideFolder, and any failure returns early, while the Using block disposes the session
    ''' and the Finally re-enables the button.
    ''' </summary>
    Private Sub DownloadButton_Click(sender As Object, e As EventArgs) Handles DownloadButton.Click
        Try
            DownloadButton.Enabled = False
            If AppHelper.IsNullOrEmptyValue(FilesView.GetRowCellValue(FilesView.FocusedRowHandle, FilesView.Columns("FileName"))) Then
                XtraMessageBox.Show("Please select a file to download", "สิทธ์การใช้งาน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            PathTo = AppHelper.CombineUrlSegments(LicenseManager.ContactEmail & "/" & SerialLabel.Text, CStr(FilesView.GetRowCellValue(FilesView.FocusedRowHandle, FilesView.Columns("FileName"))))
            LogList.Items.Clear()
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            LogList.Items.Insert(0, "เลือกตัวเลือก " & ZipFile)
            AppHelper.EnsureDataFolder(True)

            Dim VirtualMachine_Ftp_Account_Get As New WinSCP.Session()
            Using VirtualMachine_Ftp_Account_Get
                ' Setup session options
                LogList.Items.Insert(0, "Open Success")
                TransferProgress.Properties.Step = 1
                TransferProgress.Properties.PercentView = True
                TransferProgress.Properties.Maximum = 100
                TransferProgress.Properties.Minimum = 0
                TransferProgress.EditValue = 0
                ' for file completed! more than file.
                AddHandler VirtualMachine_Ftp_Account_Get.FileTransferProgress, AddressOf FileTransferProgress
                VirtualMachine_Ftp_Account_Get.Open(VirtualMachine_Full_Ftp_Account())

                PathZipFile = AppHelper.CombinePathSegments(ZipFile, CStr(FilesView.GetRowCellValue(FilesView.FocusedRowHandle, FilesView.Columns("FileName"))))
                If Not IsInsideFolder(ZipFile, PathZipFile) Then
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("Download failed") & " " & PathZipFile, 10000)
                    Exit Sub
                End If
                LogList.Items.Insert(0, "getfiles  " & PathTo & " To " & PathZipFile & " ...")
                SplashScreenManager.CloseForm(False)
                Dim Option9 As New WinSCP.TransferOptions
                Option9.TransferMode = TransferMode.Binary
                Dim Result9 As TransferOperationResult

                ' remove is False, so the remote copy is kept; a failed Check is reported as
                ' "Download failed" instead of reaching the outer catch.
                Result9 = VirtualMachine_Ftp_Account_Get.GetFiles(PathTo, PathZipFile, False, Option9)
                Try
                    Result9.Check()
                Catch e0 As Exception
                    GridHelper.ShowTimedAlert(TranslationModule.Translate("Download failed") & " " & PathZipFile & " " & e0.Message.ToString, 10000)
                    Exit Sub
                End Try
                ' Print results
                For Each download0 As TransferEventArgs In Result9.Transfers
                    ' For each transferred file, the folder of the local copy is opened.
                    GridHelper.ShowErrorAlert("Download of " & download0.FileName, 5000)
                    LogList.Items.Insert(0, "Cleard Files " & " completed")
                    AppHelper.OpenDirectoryOfFile(PathZipFile)
                Next
                VirtualMachine_Ftp_Account_Get.Dispose()
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ERROR 189 Upload " & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
            DownloadButton.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Removes the focused archive from the remote folder; on failure it returns before reloading,
    ''' so the grid keeps the stale row until Refresh.
    ''' </summary>
    Private Sub DeleteButton_Click(sender As Object, e As EventArgs) Handles DeleteButton.Click
        Try
            DeleteButton.Enabled = False
            If AppHelper.IsNullOrEmptyValue(FilesView.GetRowCellValue(FilesView.FocusedRowHandle, FilesView.Columns("FileName"))) Then
                XtraMessageBox.Show("Please select a file to delete", "สิทธ์การใช้งาน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            PathTo = AppHelper.CombineUrlSegments(LicenseManager.ContactEmail & "/" & SerialLabel.Text, CStr(FilesView.GetRowCellValue(FilesView.FocusedRowHandle, FilesView.Columns("FileName"))))
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim VirtualMachine_Ftp_Account_Get As New WinSCP.Session()
            Using VirtualMachine_Ftp_Account_Get
                LogList.Items.Insert(0, "Open Success")
                VirtualMachine_Ftp_Account_Get.Open(VirtualMachine_Full_Ftp_Account())
                LogList.Items.Insert(0, "Remove " & PathTo & " ...")
                Dim Option15 As WinSCP.RemovalOperationResult = VirtualMachine_Ftp_Account_Get.RemoveFiles(PathTo)
                If Option15.IsSuccess Then
                    LogList.Items.Insert(0, "Removed " & PathTo)
                Else
                    LogList.Items.Insert(0, "Unable to upload compress file in directory " & PathTo & " เกิดข้อผิดพลาด")
                    Exit Sub
                End If
                VirtualMachine_Ftp_Account_Get.Dispose()
            End Using
            LoadBackupDatabase_to_Ftp()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ERROR 189 Upload " & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
            DeleteButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Writes each remote entry except ".." to the log, with the name, byte length and write time
    ''' joined without separators.
    ''' </summary>
    Private Sub ListAllDataFtp()
        Try
            Using VirtualMachine_Ftp_Account_Get5 As New WinSCP.Session()
                LogList.Items.Insert(0, "Open Success")
                VirtualMachine_Ftp_Account_Get5.Open(VirtualMachine_Full_Ftp_Account())

                'List all files on server in one directory
                PathTo = LicenseManager.ContactEmail & "/" & SerialLabel.Text
                Dim directory = VirtualMachine_Ftp_Account_Get5.ListDirectory(PathTo)
                For Each file15 As RemoteFileInfo In directory.Files
                    If Not file15.Name.ToString = ".." Then
                        LogList.Items.Insert(0, file15.Name & file15.Length.ToString & file15.LastWriteTime)
                    End If
                Next
            End Using
            LogList.Items.Insert(0, "----------------")
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ERROR 122-1011" & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ShowInfoButton_Click(sender As Object, e As EventArgs) Handles ShowInfoButton.Click
        LogList.Items.Insert(0, "Upload the backup archive to the FTP/SFTP server.")
        LogList.Items.Insert(0, "Select a file in the list to download or delete it.")
    End Sub

    ''' <summary>
    ''' Checks the connection settings without transferring anything; the log is cleared first so
    ''' the single result line stands alone.
    ''' </summary>
    Private Sub TestButton_Click(sender As Object, e As EventArgs) Handles TestButton.Click
        Try
            TestButton.Enabled = False
            LogList.Items.Clear()
            If CanConnect(VirtualMachine_Full_Ftp_Account()) Then
                LogList.Items.Insert(0, "Connection successful")
            Else
                LogList.Items.Insert(0, "Connection failed")
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ERROR " & ex.Message.ToString, 10000)
            LogList.Items.Insert(0, ex.Message.ToString)
        Finally
            TestButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' The connection counts only if Open and a listing of "/" both succeed; any exception,
    ''' including one caused by options of Nothing, returns False, and the session is disposed in
    ''' Finally on every path.
    ''' </summary>
    Public Function CanConnect(ByVal pi As WinSCP.SessionOptions) As Boolean
        Dim QueryToFtp As New WinSCP.Session
        ' Try  To get a listing for current directory.
        Try
            QueryToFtp.Open(pi)
            QueryToFtp.ListDirectory("/")
            Return True
        Catch ex As Exception
            Return False
        Finally
            QueryToFtp.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Saves the bounds so that the next Load restores them through RestoreFormBounds.
    ''' </summary>
    Private Sub SftpTransferForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        FormLauncher.SaveFormBounds(Me)
    End Sub
End Class
