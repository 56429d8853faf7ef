' Backup and licensing maintenance form for this installation. Load reads the machine and user
' keys and fills the brand and server fields. The reset, restore, validate and check handlers each
' pass the same two gates, an active connection test and then a flag query, before they call
' stored procedures or LicenseManager.RegisterMachine. The backup handler zips either a SQL backup
' or local data files, together with a registry export and config files, and then mails the
' archive. All AES calls reuse machineKey and userKey, so Load must run before any handler that
' encrypts or decrypts.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Text
Imports DevExpress.XtraEditors
Imports Microsoft.Win32

Public NotInheritable Class BackupForm2
    ''' <summary>
    ''' Set in Load and passed with userKey to every AesCrypto call in this form. A handler run
    ''' before Load finishes would encrypt or decrypt with Nothing.
    ''' </summary>
    Private machineKey As String
    Private userKey As String
    Private contractVersion As String
    Private newServerName As String = String.Empty
    Private brand As String
    Private instanceAction As Integer

    ''' <summary>
    ''' Shows a connection error when the cache flag is off, then loads the keys and the stored
    ''' brand into the editors. The service button caption changes only when data is dirty and the
    ''' service timer runs.
    ''' </summary>
    Private Sub BackupForm2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not FormLauncher.UseCache Then
                XtraMessageBox.Show(TranslationModule.Translate("Not connected.") & " - " & TranslationModule.Translate("Please check your connection."),
                                    TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Both keys are read first because the brand decrypt below, and every later encrypt or
            ' decrypt in this form, depends on them.
            machineKey = LicenseManager.ReadMachineKey()
            userKey = LicenseManager.ReadUserKey()
            ' An empty result means no brand is stored. Decryption is skipped and KeyEdit stays
            ' blank for the user to type one.
            Dim brandText As String = DataAccess2.ExecuteStringQuery("Brand", MainMenuHelper.DatabaseName, "Settings", True)
            If brandText.Length > 0 Then
                brandText = AesCrypto.Decrypt(brandText, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            End If
            Me.KeyEdit.Text = brandText
            Me.ResultEdit.Text = FormLauncher.ServerName
            If DataAccess.IsDirty Then
                If My.Forms.AppHost.ServiceTimer.Enabled Then
                    ' The interval is in milliseconds and VB's / gives a Double. For example,
                    ' 30000 shows "Stop Service (30) s" and 1500 shows "1.5".
                    Me.ValidateTokenButton.Text = "Stop Service (" & (My.Forms.AppHost.ServiceTimer.Interval / 1000).ToString() & ") s"
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs in Finally, so the form is translated even when loading threw.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the contract version for the brand in KeyEdit. The server supplies new values, which
    ''' are validated, encrypted and written to the local settings database. Success is confirmed by
    ''' finding the new database name on the server.
    ''' </summary>
    Private Sub ActivateButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActivateButton.Click
        Try
            ' YesNoCancel with Button2 as the default means Enter answers No. Only Yes continues;
            ' No and Cancel do nothing.
            Dim msgRls As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Are you sure you want to reset?"),
                                                             TranslationModule.Translate("Question"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If msgRls = Windows.Forms.DialogResult.Yes Then
                If Me.KeyEdit.Text.Length = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Brand is required."), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    brand = Me.KeyEdit.Text
                End If
                ' Gate shared with Restore, Validate and Check: the connection must test true and
                ' the flag query must return nonzero, or the handler stops with a message.
                If DataAccess.TestActiveConnection(False) = True Then
                    If DataAccess.ExecuteScalarFlag("Do you want to continue?") = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate("Invalid License Key."), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("Your registration is invalid."), TranslationModule.Translate("Message"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                ' The command connection is reopened before the stored procedure is bound to it.
                DataAccess.ReopenConnection(DataAccess.CommandConnection)
                Dim com As New SqlCommand("spUpdateVersion", DataAccess.CommandConnection)
                com.CommandType = CommandType.StoredProcedure
                ' The brand goes in as a VarChar of size 7. The four outputs are sized at 25,
                ' enough for the 24-character values checked below.
                com.Parameters.Add("@Brand", SqlDbType.VarChar, 7)
                com.Parameters("@Brand").Value = brand
                com.Parameters.Add("@OnlineDBPass", SqlDbType.VarChar, 25)
                com.Parameters("@OnlineDBPass").Direction = ParameterDirection.Output
                com.Parameters.Add("@OnlineDBName", SqlDbType.VarChar, 25)
                com.Parameters("@OnlineDBName").Direction = ParameterDirection.Output
                com.Parameters.Add("@OnlineDBServer", SqlDbType.VarChar, 25)
                com.Parameters("@OnlineDBServer").Direction = ParameterDirection.Output
                com.Parameters.Add("@rOnlineDBInstanceAction", SqlDbType.Int)
                com.Parameters("@rOnlineDBInstanceAction").Direction = ParameterDirection.Output
                com.ExecuteNonQuery()
                ' Both are cleared before reading outputs, so a DBNull output leaves them empty
                ' and fails the length checks instead of reusing values from a previous click.
                contractVersion = String.Empty
                newServerName = String.Empty
                Dim cmd As List(Of String)
                Dim serverError As String = String.Empty
                If com.Parameters("@OnlineDBPass").Value IsNot DBNull.Value Then contractVersion = CStr(com.Parameters("@OnlineDBPass").Value)
                If com.Parameters("@OnlineDBName").Value IsNot DBNull.Value Then newServerName = CStr(com.Parameters("@OnlineDBName").Value)
                ' Despite its name, @OnlineDBServer carries error text here. Any nonempty value is
                ' shown and stops the reset before the length checks.
                If com.Parameters("@OnlineDBServer").Value IsNot DBNull.Value Then serverError = CStr(com.Parameters("@OnlineDBServer").Value)
                If com.Parameters("@rOnlineDBInstanceAction").Value IsNot DBNull.Value Then instanceAction = CInt(com.Parameters("@rOnlineDBInstanceAction").Value)
                If serverError.Length > 0 Then
                    XtraMessageBox.Show(serverError, TranslationModule.Translate("Message"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' Checks run in order: server error, then contractVersion, then newServerName. A
                ' 23-character contractVersion stops at the first length message.
                If contractVersion.Length <> 24 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Server name must be 24 characters length."), TranslationModule.Translate("Message"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                If newServerName.Length <> 24 Then
                    XtraMessageBox.Show(TranslationModule.Translate("New backup name must be 24 characters length."), TranslationModule.Translate("Message"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' The statements are collected in order and run as one script against the Settings
                ' database by RunScriptsWithProgress.
                cmd = New List(Of String)
                Dim encryptedName As String
                ' Encrypted with the same key pair and defaults that Load uses to decrypt, so the
                ' stored values can be read back on this machine.
                Dim encryptedVersion As String = AesCrypto.Encrypt(contractVersion, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                cmd.Add("UPDATE kma.tblContractVersion WITH (ROWLOCK) SET ContractVersion = '" & encryptedVersion & "'")
                Dim encryptedBrand As String = AesCrypto.Encrypt(brand, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                cmd.Add("UPDATE kma.tblSystemInfo WITH (ROWLOCK) SET Brand = '" & encryptedBrand & "'")
                cmd.Add("IF OBJECT_ID('kma.tblScheduleOrders', 'U') IS NOT NULL")
                cmd.Add("BEGIN")
                ' The database name is compared with an encrypted literal. The kma.tblUpdate
                ' statement below is the body under this IF and BEGIN.
                cmd.Add("IF DB_NAME() = '" & LicenseManager.EncryptText("MainDatabase", LicenseManager.CipherKey) & "'")
                encryptedName = AesCrypto.Encrypt(newServerName, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                ' The identifier stored as IDUpdate is ExtraConnectionString with its product
                ' prefix removed, encrypted the same way as the other values.
                Dim encryptedId As String = AesCrypto.Encrypt(LicenseManager.StripProductPrefix(DataAccess2.ExtraConnectionString), machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                cmd.Add("    UPDATE kma.tblUpdate WITH (ROWLOCK) SET ContractCode = '" & encryptedName & "', IDUpdate = '" & encryptedId & "'")
                ' Nothing further happens unless the script run reports success.
                If DataAccess2.RunScriptsWithProgress(Me, cmd, MainMenuHelper.DatabaseName, "Settings", Nothing, 300, False) Then
                    Dim rLnBc As Integer = 0
                    ' Counts server databases whose trimmed, upper-cased name matches
                    ' encryptedName. The query text is stored in the shared ControlTypeName before
                    ' it runs.
                    DataAccess.ControlTypeName = "SELECT Count(*) FROM sys.databases WHERE LTRIM(RTRIM(UPPER(name))) = UPPER('" & encryptedName & "')"
                    DataAccess2.ExecuteNonQueryWithProgressAlt(DataAccess.ControlTypeName, String.Empty, rLnBc, 30)
                    ' Only a count above zero confirms the reset. Then the secondary count is
                    ' zeroed, the activation is logged, seat usage is reported with instanceAction
                    ' and a summary is shown.
                    If rLnBc > 0 Then
                        LicenseManager.StoreSecondaryCount(0)
                        LicenseManager.LogActivation(String.Empty, contractVersion, brand)
                        LicenseManager.ReportSeatUsage(instanceAction)
                        XtraMessageBox.Show(TranslationModule.Translate("Reset to latest version success") & Environment.NewLine &
                                            TranslationModule.Translate("Please restart your software.") & Environment.NewLine &
                                            TranslationModule.Translate("Details:") & Environment.NewLine &
                                            TranslationModule.Translate("Brand: ") & brand & Environment.NewLine &
                                            TranslationModule.Translate("Contract Version: ") & contractVersion & Environment.NewLine &
                                            TranslationModule.Translate("This application will auto close."), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Sets a new instance identifier in the database, in instance.dat under the Windows folder,
    ''' and in the registry. Each store gets the id encrypted with a different key suffix. An empty
    ''' newId produces a fresh GUID.
    ''' </summary>
    Private Function UpdateInstanceKey(ByVal newId As String) As Boolean
        Dim instanceId As String
        Dim errorTitle As String = TranslationModule.Translate("Error updating instance.")
        Try
            ' The old file is deleted before anything else, so it is already gone if the database
            ' update later fails.
            If File.Exists(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Windows), "instance.dat")) Then
                My.Computer.FileSystem.DeleteFile(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Windows), "instance.dat"))
            End If
            If newId.Length = 0 Then
                ' GUID text without hyphens: the 36-character form minus 4 hyphens leaves 32 hex
                ' characters, the same length Restore and Check cut from a 37-character token.
                instanceId = Guid.NewGuid.ToString.Replace("-", String.Empty)
            Else
                instanceId = newId
            End If
            Dim cmd As List(Of String)
            ' One id, three cipher keys (.upd, .reg, .ini), so each store holds different
            ' ciphertext. Readers must use the matching suffix, as Restore does with .upd for
            ' IDUpdate.
            Dim updateValue As String = LicenseManager.EncryptText(instanceId, LicenseManager.CipherKey & ".upd")
            Dim registryValue As String = LicenseManager.EncryptText(instanceId, LicenseManager.CipherKey & ".reg")
            Dim fileValue As String = LicenseManager.EncryptText(instanceId, LicenseManager.CipherKey & ".ini")
            cmd = New List(Of String)
            cmd.Add("UPDATE kms.tblKMAHosting WITH (ROWLOCK) SET strIDUpdate = '" & updateValue & "'")
            ' The file and the registry are written only after the database script succeeds. Each
            ' has its own Try, so a failure reports its own error code through ShowFatalError.
            If DataAccess2.RunScriptsWithProgress(Me, cmd, MainMenuHelper.DatabaseName, "Settings", Nothing, 300, False) Then
                Try
                    ' The encrypted text is written with code page 1253.
                    AppHelper.WriteBytesWithCodePage(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Windows), "instance.dat"),
                                                     fileValue, 1253)
                Catch ex As Exception
                    ShowFatalError(errorTitle, "Error updating settings.")
                End Try
                Try
                    DataAccess.SettingsKey.SetValue("InstanceKey", registryValue, RegistryValueKind.String)
                Catch ex As Exception
                    ShowFatalError(errorTitle, "Error updating registry.")
                End Try
            Else
                ShowFatalError(errorTitle, "Error updating database.")
            End If
            ' Reached after the inner failure paths too. False comes only from an exception that
            ' escapes to the outer Catch.
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Builds the message as the first argument, a period, the translated "Error code:" label and
    ''' then the second argument. After the box closes it calls AppHelper.ShutdownApplication.
    ''' </summary>
    Private Sub ShowFatalError(ByVal erDsc As String, ByVal erTle As String)
        XtraMessageBox.Show(erDsc & "." & TranslationModule.Translate(" Error code: ") & erTle & Environment.NewLine &
                                                TranslationModule.Translate("PLease consult the Administrator."), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        AppHelper.ShutdownApplication()
    End Sub
    Private Sub BrowseFileButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseFileButton.Click
        ' The chosen path fills BackupFileEdit, which Restore later requires to exist.
        Me.BackupFileEdit.Text = AppHelper.BrowseForOpenFile(False, String.Empty)
    End Sub
    Private Sub BrowsePathButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowsePathButton.Click
        ' Setting PathEdit raises EditValueChanged, which overwrites BackupFileEdit and
        ' FolderEdit.
        Me.PathEdit.Text = AppHelper.BrowseForFolder("Backup Config File")
    End Sub
    ''' <summary>
    ''' Switches this installation to a backup settings file. It requires that no service is
    ''' running, the license gates pass, and the backup file, ID Update file and client folder
    ''' exist. It then reads a 37-character update token, registers the machine and saves the three
    ''' paths.
    ''' </summary>
    Private Sub RestoreButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestoreButton.Click
        Try
            ' Checked before the confirmation prompt, so a running service blocks restore without
            ' asking.
            If DataAccess.IsDirty Then
                XtraMessageBox.Show(TranslationModule.Translate("Cannot update data while service running."), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim msgRls As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Are you sure?"),
                                                    TranslationModule.Translate("Question"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If msgRls = Windows.Forms.DialogResult.Yes Then
                If DataAccess.TestActiveConnection(False) = True Then
                    If DataAccess.ExecuteScalarFlag("Do you want to continue?") = 0 Then
                        XtraMessageBox.Show(TranslationModule.Translate("Invalid License Key."), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("Your registration is invalid."), TranslationModule.Translate("Message"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                If Not File.Exists(Me.BackupFileEdit.Text) Then
                    XtraMessageBox.Show(TranslationModule.Translate("Backup database not found."), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Dim serverName, updateText As String
                ' The ID Update file path is whatever CombinePathSegments builds from PathEdit and
                ' this text. It must exist or the restore stops.
                Dim idFile As String = AppHelper.CombinePathSegments(Me.PathEdit.Text, "Please select your ID Update File to continue.")
                If Not File.Exists(idFile) Then
                    XtraMessageBox.Show(TranslationModule.Translate("ID Update File does not exist."), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                If Not Directory.Exists(Me.FolderEdit.Text) Then
                    XtraMessageBox.Show(TranslationModule.Translate("Application Client destination does not exist."), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' The brand is read from the current settings database first. Only when that is
                ' empty is it read from the ID Update file; both empty stops with "Server is
                ' invalid".
                serverName = DataAccess2.ExecuteStringQuery("Brand", MainMenuHelper.DatabaseName, "Settings", True)
                If serverName.Length > 0 Then
                    serverName = AesCrypto.Decrypt(serverName, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                Else
                    serverName = DataAccess2.ExecuteStringQuery("Brand", idFile, "Settings", True)
                    If serverName.Length > 0 Then
                        serverName = AesCrypto.Decrypt(serverName, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate("Server is invalid"), TranslationModule.Translate("Message"),
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If
                ' A second flag query shows the server name. A zero result cancels.
                If DataAccess.ExecuteScalarFlag("Are you sure you want to update ID Update for this Server? " &
                             "Server name: " & serverName & "?") = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Canceled"), TranslationModule.Translate("Message"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                updateText = String.Empty
                Dim updateId As String = String.Empty
                ' IDUpdate is read from the ID Update file and decrypted with the .upd suffix,
                ' matching how UpdateInstanceKey encrypts the database copy.
                updateText = DataAccess2.ExecuteStringQuery("IDUpdate", idFile, DataAccess2.DefaultSetting, True)
                If updateText.Length > 0 Then
                    updateText = LicenseManager.DecryptText(updateText, LicenseManager.CipherKey & ".upd")
                End If
                ' A valid token is exactly 37 characters: the first 32 are the update id, and
                ' ParseSeatNumber reads the seat from the whole text. An empty or undecrypted
                ' value fails this check.
                If updateText.Length = 37 Then
                    updateId = updateText.Substring(0, 32)
                    Dim rowId As Integer = LicenseManager.ParseSeatNumber(updateText)
                    If LicenseManager.RegisterMachine(updateId, rowId) Then
                        ' The three paths are saved and DatabaseName is switched to the backup
                        ' file only after RegisterMachine succeeds, so later queries in this form
                        ' read the restored file.
                        DataAccess.SettingsKey.SetValue("BackupFileEdit", Me.BackupFileEdit.Text, RegistryValueKind.String)
                        DataAccess.SettingsKey.SetValue("PathEdit", Me.PathEdit.Text, RegistryValueKind.String)
                        DataAccess.SettingsKey.SetValue("FolderEdit", Me.FolderEdit.Text, RegistryValueKind.String)
                        MainMenuHelper.DatabaseName = Me.BackupFileEdit.Text
                        XtraMessageBox.Show(TranslationModule.Translate("Update status is successfully updated."), TranslationModule.Translate("Message"),
                                            MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate("Error updating database."), TranslationModule.Translate("Message"),
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("Update file is invalid."), TranslationModule.Translate("Message"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Asks the server for a new version for the brand. The brand comes from settings, or from
    ''' KeyEdit when none is stored. A zero RecordId is a refusal: local IDUpdate data is reloaded
    ''' and the server message shown. Otherwise the returned version is registered for the returned
    ''' seat.
    ''' </summary>
    Private Sub ValidateButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ValidateButton.Click
        Dim com As SqlCommand
        Dim brandText As String
        Dim rowId As Integer
        Try
            brandText = DataAccess2.ExecuteStringQuery("Brand", MainMenuHelper.DatabaseName, "Settings", True)
            If brandText.Length > 0 Then
                brandText = AesCrypto.Decrypt(brandText, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                If Me.KeyEdit.Text.Length = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Brand is required."), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                brandText = Me.KeyEdit.Text
            End If
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag("Do you want to continue?") = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Invalid License Key."), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Your registration is invalid."), TranslationModule.Translate("Message"),
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' Connection test repeated before opening the command connection for spGetNewVersion.
            If CBool(DataAccess.TestActiveConnection(False)) Then
                Dim newVersion As String = String.Empty
                Dim serverMessage As String = String.Empty
                DataAccess.ReopenConnection(DataAccess.CommandConnection)
                com = New SqlCommand("spGetNewVersion", DataAccess.CommandConnection)
                com.CommandType = CommandType.StoredProcedure
                com.Parameters.Add("@Brand", SqlDbType.VarChar, 7)
                com.Parameters("@Brand").Value = brandText
                com.Parameters.Add("@rOnlineDBInstanceAction", SqlDbType.Int)
                com.Parameters("@rOnlineDBInstanceAction").Direction = ParameterDirection.Output
                com.Parameters.Add("@rNewVersion", SqlDbType.VarChar, 50)
                com.Parameters("@rNewVersion").Direction = ParameterDirection.Output
                com.Parameters.Add("@rUpdatorVersion", SqlDbType.Int)
                com.Parameters("@rUpdatorVersion").Direction = ParameterDirection.Output
                ' Size -1 declares a VarChar(max) output, so the server message is not cut off.
                com.Parameters.Add("@OnlineDBServer", SqlDbType.VarChar, -1)
                com.Parameters("@OnlineDBServer").Direction = ParameterDirection.Output
                com.ExecuteNonQuery()
                ' RecordId is a shared LicenseManager value. If the output is DBNull it keeps
                ' whatever it held before this call.
                If com.Parameters("@rOnlineDBInstanceAction").Value IsNot DBNull.Value Then LicenseManager.RecordId = CInt(com.Parameters("@rOnlineDBInstanceAction").Value)
                If com.Parameters("@rNewVersion").Value IsNot DBNull.Value Then newVersion = CStr(com.Parameters("@rNewVersion").Value)
                If com.Parameters("@rUpdatorVersion").Value IsNot DBNull.Value Then rowId = CInt(com.Parameters("@rUpdatorVersion").Value)
                If com.Parameters("@OnlineDBServer").Value IsNot DBNull.Value Then serverMessage = CStr(com.Parameters("@OnlineDBServer").Value)
                ' Refusal path: IDUpdate is reread from the local database and decrypted with the
                ' .upd suffix. When nothing results, a note is appended to LastResult and the
                ' machine is registered with an empty id and seat 0 before the seat data refresh
                ' and the warning.
                If LicenseManager.RecordId = 0 Then
                    FormLauncher.ServerName = DataAccess2.ExecuteStringQuery("IDUpdate", MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
                    If FormLauncher.ServerName.Length > 0 Then
                        FormLauncher.ServerName = LicenseManager.DecryptText(FormLauncher.ServerName, LicenseManager.CipherKey & ".upd")
                    End If
                    If FormLauncher.ServerName.Length = 0 Then
                        MainMenuHelper.LastResult &= "Your version information is corrupt or does not exist."
                        LicenseManager.RegisterMachine(String.Empty, 0)
                    End If
                    LicenseManager.RefreshSeatData(FormLauncher.ServerName, False)
                    rowId = LicenseManager.ParseSeatNumber(FormLauncher.ServerName)
                    XtraMessageBox.Show(TranslationModule.Translate(serverMessage), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                ' Accept path: the new version is registered with the seat from @rUpdatorVersion,
                ' the seat for RecordId is cleared and ResultEdit shows the current server name.
                If LicenseManager.RegisterMachine(newVersion, rowId) Then
                    LicenseManager.ClearSeat(LicenseManager.RecordId)
                    Me.ResultEdit.Text = FormLauncher.ServerName
                    XtraMessageBox.Show(TranslationModule.Translate("Update status is successfully updated."), TranslationModule.Translate("Message"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("Error updating database."), TranslationModule.Translate("Message"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            ' Errors here go to a timed alert with 10000 as its duration argument, not a modal
            ' box.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub
    Private Sub BrowseFolderButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrowseFolderButton.Click
        Try
            ' Any error from the folder browser is swallowed and FolderEdit keeps its old text.
            Me.FolderEdit.Text = AppHelper.BrowseForFolderUntilValid(MainMenuHelper.UserName)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Both fields are rebuilt from PathEdit on every change, so text typed into them by hand is
    ''' lost when the path changes.
    ''' </summary>
    Private Sub PathEdit_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PathEdit.EditValueChanged
        Me.BackupFileEdit.Text = AppHelper.CombinePathSegments(Me.PathEdit.Text, "Please select your Gui config file to continue.")
        Me.FolderEdit.Text = AppHelper.CombinePathSegments(Me.PathEdit.Text, "Please select your install client destination to continue.")
    End Sub
    ''' <summary>
    ''' Exports the config registry to a user-chosen .reg file through a shell call. The command
    ''' prefix depends on UseMachineHive, the same choice the backup handler makes.
    ''' </summary>
    Private Sub ExportButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportButton.Click
        Try
            Dim regPath As String
            If DataAccess.UseMachineHive Then
                regPath = "Backup Config File (*" & DataAccess.RegistryPath
            Else
                regPath = "Backup Old Config File (*" & DataAccess.RegistryPath
            End If
            Dim targetFile As String = AppHelper.BrowseForSaveFile(".reg", String.Empty)
            ' An empty name, as from a cancelled dialog, skips the export.
            If targetFile.Length > 0 Then
                AppHelper.RunShellWithArguments(regPath, targetFile)
                GridHelper.ShowWarningNotice(String.Empty)
            End If
        Catch em As Exception
            GridHelper.ShowTimedAlert(em.Message.ToString(), 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Imports a chosen .reg file by handing it to the shell. A cancelled dialog returns empty and
    ''' exits.
    ''' </summary>
    Private Sub ImportButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportButton.Click
        Try
            Dim sourceFile As String = AppHelper.ShowOpenFileDialog(".reg", String.Empty)
            If sourceFile.Length = 0 Then Exit Sub
            AppHelper.RunShellCommand(sourceFile)
            GridHelper.ShowWarningNotice(String.Empty)
        Catch en As Exception
            GridHelper.ShowTimedAlert(en.Message.ToString(), 10000)
        End Try
    End Sub
    Private Sub OpenFolderButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenFolderButton.Click
        ' Refreshes seat data for the current server name without changing any field on this form.
        LicenseManager.RefreshSeatData(FormLauncher.ServerName, False)
    End Sub
    Private Sub ShowFormButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowFormButton.Click
        My.Forms.ServiceForm.Show(Me)
    End Sub
    ''' <summary>
    ''' Registers a backup key typed into TokenEdit after the brand and license gates. The token
    ''' uses the same 37-character format as Restore: the first 32 characters are the key and the
    ''' seat is parsed from the full text.
    ''' </summary>
    Private Sub CheckButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckButton.Click
        Try
            Dim brandText As String = DataAccess2.ExecuteStringQuery("Brand", MainMenuHelper.DatabaseName, "Settings", True)
            If brandText.Length > 0 Then
                brandText = AesCrypto.Decrypt(brandText, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                If Me.KeyEdit.Text.Length = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Brand is required."), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                brandText = Me.KeyEdit.Text
            End If
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag("Do you want to continue?") = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Invalid License Key."), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Your registration is invalid."), TranslationModule.Translate("Message"),
                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim seatNumber As Integer
            Dim backupKey As String = String.Empty
            ' Any length other than 37 is rejected before any server call.
            If Me.TokenEdit.Text.Length = 37 Then
                backupKey = Me.TokenEdit.Text.Substring(0, 32)
                seatNumber = LicenseManager.ParseSeatNumber(Me.TokenEdit.Text)
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Backup key is invalid."), TranslationModule.Translate("Message"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If CBool(DataAccess.TestActiveConnection(False)) Then
                DataAccess.ReopenConnection(DataAccess.CommandConnection)
                ' The confirmation flag query includes the brand. A zero result cancels without
                ' registering.
                If DataAccess.ExecuteScalarFlag("Are you sure you want to update Backup Key for this database some where: " & brandText & "?") = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Canceled"), TranslationModule.Translate("Message"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                If LicenseManager.RegisterMachine(backupKey, seatNumber) Then
                    Me.ResultEdit.Text = FormLauncher.ServerName
                    XtraMessageBox.Show(TranslationModule.Translate("Update status is successfully updated."), TranslationModule.Translate("Message"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    XtraMessageBox.Show(TranslationModule.Translate("Error updating database."), TranslationModule.Translate("Message"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub
    ''' <summary>
    ''' After a Yes, runs a script that executes spDropDBName and then drops that procedure,
    ''' followed by the same conditional header used in the reset script.
    ''' </summary>
    Private Sub ResetButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResetButton.Click
        Try
            Dim msgRls As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Are you sure you want to Delete DB (In DB Old)?"),
                                                             TranslationModule.Translate("Save Data Warning"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If msgRls = Windows.Forms.DialogResult.Yes Then
                Dim cmd As New List(Of String)
                ' Executed and then dropped in one batch, so a later run of this handler no longer
                ' finds the procedure.
                cmd.Add("EXEC spDropDBName")
                cmd.Add("DROP PROCEDURE spDropDBName")
                cmd.Add("IF OBJECT_ID('kma.tblScheduleOrders', 'U') IS NOT NULL")
                cmd.Add("BEGIN")
                cmd.Add("IF DB_NAME() = '" & LicenseManager.EncryptText("MainDatabase", LicenseManager.CipherKey) & "'")
                ' The success message appears only when the script runner reports success.
                If DataAccess2.RunScriptsWithProgress(Me, cmd, MainMenuHelper.DatabaseName, "Settings", Nothing, 300, False) Then
                    XtraMessageBox.Show(TranslationModule.Translate("Delete DB successfully."), TranslationModule.Translate("Message"),
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub
    Private Sub ValidateTokenButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ValidateTokenButton.Click
        ' Records usage for the current server name. This is the button whose caption Load changes
        ' while the service timer runs.
        LicenseManager.RecordUsage(FormLauncher.ServerName, False)
    End Sub
    Private Sub BackupForm2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Alt+Shift+F10 reveals ShowFormButton. All three conditions must hold; F10 alone or with
        ' one modifier does nothing.
        If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
            Me.ShowFormButton.Visible = True
        End If
    End Sub
    Private Sub ShowHistoryButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowHistoryButton.Click
        My.Forms.ServerSelectionForm.Show(Me)
    End Sub
    Private Sub MachineNameButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MachineNameButton.Click
        ' The button is disabled while the machine name is copied into MachineNameEdit and then
        ' enabled again.
        Me.MachineNameButton.Enabled = False
        Me.MachineNameEdit.Text = Environment.MachineName
        Me.MachineNameButton.Enabled = True
    End Sub
    Public Function FetchRemoteText() As String
        Try
            Using client As New WebClient()
                Return client.DownloadString("https://ipv4.icanhazip.com/").Replace(ControlChars.Lf, String.Empty)
            End Using
        Catch ex As Exception
            Return "0.0.0.0"
        End Try
    End Function
    Public Function FetchExternalAddress() As String
        Try
            Dim serverIP As String = String.Empty
            Dim urls() As String = {
            "https://icanhazip.com",
            "https://www.ipecho.net/plain",
            "https://api.ipify.org",
            "https://checkip.amazonaws.com",
            "https://ipinfo.io/ip"
        }

            Using client As New WebClient()
                ' A browser-like User-Agent header is set on the client before the loop.
                client.Headers("User-Agent") = "Mozilla/5.0"
                For Each url In urls
                    Try
                        serverIP = client.DownloadString(url)
                    Catch
                        ' thử endpoint tiếp theo nếu lỗi
                    End Try
                    ' Stops at the first reply with text. Line feeds and surrounding spaces are
                    ' removed after the loop.
                    If Not String.IsNullOrEmpty(serverIP) Then Exit For
                Next
            End Using
            Return serverIP.Replace(ControlChars.Lf, String.Empty).Trim()
        Catch
            Return "0.0.0.0"
        End Try
    End Function
    ''' <summary>
    ''' Builds one zip in BackupFolder. When data is dirty it holds a SQL backup of the secondary
    ''' database; otherwise it holds the local data files. A registry export and up to three config
    ''' files are added. It saves the archive, logs its size, asks for an ID and mails the zip.
    ''' </summary>
    Private Sub BackupButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackupButton.Click
        AppHelper.EnsureDataFolder(True)
        Dim dbName, backupFile As String
        Dim sqc As SqlCommand
        ' BackupFolder comes from the settings registry key; a missing value gives an empty
        ' folder.
        Dim backupFolder As String = CStr(DataAccess.SettingsKey.GetValue("BackupFolder", String.Empty))
        Dim serial As String = LicenseManager.ReadLicenseSerial()
        ' The zip name is Backup_, the serial, an underscore, then the long date and the time with
        ' colons removed. For example, a time of "14:05:09" becomes "140509".
        Dim zipPath As String = AppHelper.CombinePathSegments(backupFolder, "Backup_" & serial & "_" & AppHelper.GetTodayLongDate() & AppHelper.GetTimeOfDayText().Replace(":", String.Empty) & ".zip")
        Me.LogList.Items.Clear()
        ' The Using block disposes the zip after Save at the end of the block.
        Using zip As New Ionic.Zip.ZipFile
            Dim con As SqlConnection
            Dim regPath, regFile As String
            Dim zipFile As IO.FileInfo
            If DataAccess.IsDirty Then
                backupFile = String.Empty
                dbName = DataAccess.ReadSecondaryValue()
                If dbName.Trim.Length > 0 Then
                    ' The .bak name is the secondary database name plus the same date and time
                    ' stamp. It stays empty when the secondary value is blank.
                    backupFile = AppHelper.CombinePathSegments(backupFolder, DataAccess.ReadSecondaryValue() & "_" & AppHelper.GetTodayLongDate() & AppHelper.GetTimeOfDayText().Replace(":", String.Empty) & ".bak")
                End If
                ' Entry names are always written as UTF-8.
                zip.AlternateEncoding = Encoding.UTF8
                zip.AlternateEncodingUsage = Ionic.Zip.ZipOption.Always
                dbName = DataAccess.ReadSecondaryValue()
                If dbName.Trim.Length > 0 Then
                    Try
                        If CBool(DataAccess.TestActiveConnection(False)) Then
                            ' Replaces the shared DataAccess.ConnectionString, so later code using
                            ' it also gets this value.
                            DataAccess.ConnectionString = DataAccess.BuildStatusText(True)
                            con = New SqlConnection(DataAccess.ConnectionString)
                            con.Open()
                            sqc = New SqlCommand
                            sqc.CommandType = CommandType.Text
                            ' Database name, disk path and backup name are parameters. NOINIT
                            ' appends to an existing file instead of overwriting it, SKIP ignores
                            ' expiration checks, and STATS = 10 reports progress every 10 percent;
                            ' those messages are not read here.
                            sqc.CommandText = "BACKUP DATABASE @DbName TO DISK = @DiskPath WITH NOFORMAT, NOINIT, NAME = @BackupName, SKIP, NOREWIND, NOUNLOAD,  STATS = 10"
                            sqc.Parameters.AddWithValue("@DbName", dbName)
                            sqc.Parameters.AddWithValue("@DiskPath", backupFile)
                            sqc.Parameters.AddWithValue("@BackupName", dbName & "-Full Database Backup")
                            sqc.Connection = con
                            ' New log lines go in at index 0, so the list reads newest first.
                            ' Refresh repaints it because the work runs on the UI thread.
                            Me.LogList.Items.Insert(0, "Back up database " & dbName & "...")
                            Me.LogList.Refresh()
                            sqc.ExecuteNonQuery()
                            Me.LogList.Items.Insert(0, "Add file: " & backupFile)
                            ' The .bak is added from the same path SQL Server was told to write
                            ' to, so that path must be readable by this process.
                            zip.AddFile(backupFile, String.Empty)
                            Me.LogList.Items.Insert(0, "Add file to zip completed: " & backupFile)
                            Me.LogList.Refresh()
                        Else
                            Me.LogList.Items.Insert(0, "Database backup failed.")
                            Me.LogList.Refresh()
                        End If
                    Catch ek As Exception
                        ' A backup error is only logged. The zip is still built without the .bak.
                        Me.LogList.Items.Insert(0, "Error backing up database: " & ek.Message.ToString())
                    Finally
                        If sqc IsNot Nothing Then sqc.Dispose()
                        If con IsNot Nothing Then con.Dispose()
                    End Try
                End If
            Else
                If File.Exists(DataAccess2.ExtraConnectionString) Then
                    ' AddItem accepts a file or a directory path. The entry is placed at the
                    ' archive root because the directory argument is empty.
                    zip.AddItem(DataAccess2.ExtraConnectionString, String.Empty)
                    Me.LogList.Items.Insert(0, "Add file: " & DataAccess2.ExtraConnectionString)
                    Me.LogList.Refresh()
                End If
                If File.Exists(MainMenuHelper.DatabaseName) Then
                    zip.AddFile(MainMenuHelper.DatabaseName, String.Empty)
                    Me.LogList.Items.Insert(0, "Add file: clientinstall.txt")
                    Me.LogList.Refresh()
                End If
            End If
            Try
                ' The registry export is written to <serial>_Config.reg in BackupFolder and added
                ' to the zip. "Backup complete." is logged before the config files and the zip
                ' save.
                If DataAccess.UseMachineHive Then
                    regPath = "Backup Config File (*" & DataAccess.RegistryPath
                Else
                    regPath = "Backup Old Config File (*" & DataAccess.RegistryPath
                End If
                regFile = AppHelper.CombinePathSegments(backupFolder, serial & "_Config.reg")
                AppHelper.RunShellWithArguments(regPath, regFile)
                Me.LogList.Items.Insert(0, "Backup complete.")
                Me.LogList.Refresh()
                zip.AddFile(regFile, String.Empty)
            Catch ek As Exception
                ' A failed export only raises a timed alert, and the zip continues without the
                ' .reg.
                GridHelper.ShowTimedAlert("Error setting backup config file: " & ek.Message.ToString(), 10000)
            End Try
            Try
                ' Each config path is read from the registry. A missing value is empty,
                ' File.Exists returns False and that file is skipped.
                If File.Exists(CStr(DataAccess.SettingsKey.GetValue("PrimaryConfigFile", String.Empty))) Then zip.AddFile(CStr(DataAccess.SettingsKey.GetValue("PrimaryConfigFile", String.Empty)), String.Empty)
                If File.Exists(CStr(DataAccess.SettingsKey.GetValue("SecondaryConfigFile", String.Empty))) Then zip.AddFile(CStr(DataAccess.SettingsKey.GetValue("SecondaryConfigFile", String.Empty)), String.Empty)
                If File.Exists(CStr(DataAccess.SettingsKey.GetValue("ClientConfigFile", String.Empty))) Then zip.AddFile(CStr(DataAccess.SettingsKey.GetValue("ClientConfigFile", String.Empty)), String.Empty)
            Catch ex As Exception
                GridHelper.ShowTimedAlert("Error getting data from registry: " & ex.Message.ToString(), 10000)
            End Try
            zip.Save(zipPath)
            Me.LogList.Items.Insert(0, "Add file: " & zipPath)
            Me.LogList.Refresh()
            zipFile = New IO.FileInfo(zipPath)
            ' Bytes divided by 1024 and rounded to two places, away from zero. For example, 1536
            ' bytes shows 1.5 KB.
            Me.LogList.Items.Insert(0, "Zip completed: " & CStr(Math.Round(zipFile.Length / 1024, 2, MidpointRounding.AwayFromZero)) & " KB")
            Me.LogList.Refresh()
        End Using
        Try
            ' A cancelled InputBox returns an empty string, and the mail still goes out with an
            ' empty ID.
            Dim uid As String = InputBox("Please enter the ID for this file that will be stored in Google Drive.",
                                         "Request...", String.Empty, 300, 300)
            ' The shared ControlTypeName is reused as the mail body text, overwriting any query
            ' text left there.
            DataAccess.ControlTypeName = "Backup complete - ID: " & serial & " - " & uid
            ' The zip path is passed as the attachment. A send failure only raises a timed alert,
            ' and the zip stays in BackupFolder.
            MailSender.SendMail(String.Empty, String.Empty, "Inf.",
                             String.Empty, String.Empty, "Backup associated with " & serial,
                             DataAccess.ControlTypeName, DataAccess.ControlTypeName, DataAccess.ControlTypeName, True, zipPath, 0, True,
                             True, False, Nothing)
        Catch ek As Exception
            GridHelper.ShowTimedAlert("Error sending mail: " & ek.Message.ToString(), 10000)
        End Try
    End Sub
    Private Sub OpenFormButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenFormButton.Click
        My.Forms.BackupFilesForm.Show(Me)
    End Sub
    Private Sub OpenStartupButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenStartupButton.Click
        ' Opens the application startup folder through the RunAsAdministrator helper.
        AppHelper.RunAsAdministrator(Application.StartupPath)
    End Sub
    ''' <summary>
    ''' Loads tblSystemInfo and builds "Key: name | Value: value" lines, with quotes escaped by
    ''' AppHelper.EscapeQuotes. The empty Catch swallows every error, including the
    ''' InvalidCastException that CStr raises on a DBNull column.
    ''' </summary>
    Private Sub ReloadButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReloadButton.Click
        Dim infoTable As DataTable
        Dim infoText As String
        Try
            DataAccess.ControlTypeName = "SELECT * FROM tblSystemInfo"
            ' The query text goes through the shared ControlTypeName and runs on
            ' DataAccess.Connection.
            infoTable = DataAccess.FillDataTable(DataAccess.ControlTypeName, "tblSystemInfo", DataAccess.Connection)

            infoText = String.Empty

            For Each rowInfo As DataRow In infoTable.Rows
                infoText &= "Key: " & AppHelper.EscapeQuotes(CStr(rowInfo("AttributeName"))) & " | Value: " & AppHelper.EscapeQuotes(CStr(rowInfo("AttributeValue"))) & Environment.NewLine
            Next
            infoText = infoText
        Catch
        End Try
    End Sub

End Class
