' Persists the options form's controls to the registry settings key, opens companion editor forms
' as owned windows, and tests external connections. Saving walks the check boxes, lookups, text
' boxes and spin editors in a fixed order, writing each under a name produced by
' CallerVerifier.GetString2; check boxes are stored as DWord and everything else as strings. The
' fields DatabaseText, PortText, PasswordText, TimeoutText, UserText and ServerText are shared by
' the registry save and both upload routines, which read them as host, user name, password, port,
' remote directory and SSH host key. ThemeChoice picks FTP or SFTP for the WinSCP upload and
' enables the host key box only for SFTP.
Partial Public NotInheritable Class OptionsForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Writes run one after another with no rollback. If one SetValue throws, for example because
    ''' the value passed is Nothing, which RegistryKey.SetValue rejects, the values already written
    ''' stay and every later one is skipped. The Catch only shows the message.
    ''' </summary>
    Private Sub SaveSettings()
        Try
            ' Boolean Checked values written with DWord kind are stored by the registry API as 1
            ' for checked and 0 for unchecked.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143127665), CheckEdit01.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143127602), CheckEdit10.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143127560), CheckEdit09.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143128042), CheckEdit08.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143128064), CheckEdit07.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143127979), CheckEdit05.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143112180), CheckEdit19.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143127995), CheckEdit04.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143127948), CheckEdit03.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143127964), CheckEdit02.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143127844), CheckEdit17.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143127838), CheckEdit16.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143111887), CheckEdit15.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143111897), CheckEdit14.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143111791), CheckEdit13.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143111807), CheckEdit12.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143112108), CheckEdit11.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143111694), CheckEdit21.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143111701), CheckEdit20.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143112155), CheckEdit18.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143128004), CheckEdit06.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            ' Lookup editors go through AppHelper.GetLookUpValueOrNull with False as the second
            ' argument and are stored as String values.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144250294), AppHelper.GetLookUpValueOrNull(LookUpEdit04, False), Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144234168), AppHelper.GetLookUpValueOrNull(LookUpEdit03, False), Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144234065), AppHelper.GetLookUpValueOrNull(LookUpEdit02, False), Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144234482), AppHelper.GetLookUpValueOrNull(LookUpEdit01, False), Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144234385), AppHelper.GetLookUpValueOrNull(LookUpEdit05, False), Microsoft.Win32.RegistryValueKind.String)
            ' Text boxes are stored verbatim, including an empty string when the box is blank.
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143112391), TextEdit01.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143126170), AppHelper.GetLookUpValueOrNull(ThemeChoice, False), Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143125820), DatabaseText.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143125792), PortText.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143126247), PasswordText.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143126136), ServerText.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143126224), UserText.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143126195), TimeoutText.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143124051), UpdateCheck.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144289295), LogCheck.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144252680), TrayIconCheck.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143124780), GeneralOptionCheck.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143125339), AutoStartCheck.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143125288), AppHelper.GetLookUpValueOrNull(EncodingChoice, False), Microsoft.Win32.RegistryValueKind.String)
            ' Spin values are written with String kind, so the number is stored in its text form;
            ' for example, a value of 3 becomes "3".
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143126008), RetryCountSpin.Value, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143154089), TextEdit04.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143154161), TextEdit03.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143154151), TextEdit02.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143126711), TextEdit05.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143126852), CheckEdit22.Checked, Microsoft.Win32.RegistryValueKind.DWord)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143126789), TextEdit06.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143127065), TextEdit07.Text, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143126333), TimeoutSpin.Value, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1143127718), DebugCheck.Checked, Microsoft.Win32.RegistryValueKind.DWord)
        Catch ex As Exception
            ' 10000 is the display time passed to ShowTimedAlert, the same value the other error
            ' alerts in this class use.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Because SaveSettings catches its own errors, the notice still appears after a failed save.
    ''' Any exception from either call, including one raised while SaveSettings shows its alert, is
    ''' absorbed by the empty Catch.
    ''' </summary>
    Private Sub SaveSettingsAndNotify(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            SaveSettings()
            GridHelper.ShowWarningNotice(String.Empty)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The open handlers share one pattern. Each asks FormLauncher.ActivateOwnedForm with a key,
    ''' and only when that returns False does it build a new editor, register it as owned by this
    ''' form and show it modelessly. The first constructor argument here uses the same GetString2
    ''' argument that names LookUpEdit04's value in SaveSettings.
    ''' </summary>
    Private Sub OpenValueEditor(sender As Object, e As System.EventArgs)
        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144209128)) = False Then
            Dim formular = New TaxClassForm(CallerVerifier.GetString2(-1144250294), String.Empty, "Záložta", True, True, True, Nothing)
            ' An owned form is minimized and closed together with its owner and stays in front of
            ' it.
            Me.AddOwnedForm(formular)
            formular.Show()
        End If

    End Sub
    Private Sub OpenGridEditor(sender As Object, e As System.EventArgs)
        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208643)) = False Then
            Dim formular = New EntryGridForm(CallerVerifier.GetString2(-1144101327), String.Empty, "Záložta", True, True, True, Nothing, Nothing)
            Me.AddOwnedForm(formular)
            formular.Show()
        End If

    End Sub
    Private Sub OpenDetailEditor(sender As Object, e As System.EventArgs)
        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208700)) = False Then
            ' The first argument matches the registry name used for LookUpEdit01 in SaveSettings.
            Dim formular = New WeightClassForm(CallerVerifier.GetString2(-1144234482), String.Empty, "Záložta", True, True, True, Nothing, Nothing)
            Me.AddOwnedForm(formular)
            formular.Show()
        End If

    End Sub
    Private Sub OpenPreview(sender As Object, e As System.EventArgs)
        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208664)) = False Then
            ' The first argument matches the registry name used for LookUpEdit02 in SaveSettings.
            Dim formular = New LengthClassForm(CallerVerifier.GetString2(-1144234065), String.Empty, "Záložta", True, True, True, Nothing, Nothing)
            Me.AddOwnedForm(formular)
            formular.Show()
        End If

    End Sub
    Private Sub OpenDialogHost(sender As Object, e As System.EventArgs)
        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208727)) = False Then
            ' The first argument matches the registry name used for LookUpEdit05 in SaveSettings.
            Dim formular = New ManufacturerGridForm(CallerVerifier.GetString2(-1144234385), String.Empty, "Záložta", True, True, True, Nothing, Nothing)
            Me.AddOwnedForm(formular)
            formular.Show()
        End If

    End Sub
    Private Sub CloseForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub
    '------------------------------
    Private Sub AcceptAllCertificates(sender As FluentFTP.FtpClient, e As FluentFTP.FtpSslValidationEventArgs)
        ' The server certificate is accepted only when SslPolicyErrors reports no error at all.
        ' Any chain, name-mismatch or missing-certificate error rejects it.
        e.Accept = (e.PolicyErrors = System.Net.Security.SslPolicyErrors.None)
    End Sub
    Private Sub ExportUrlToFile(sender As Object, e As System.EventArgs)
        ' When TextEdit01 is blank, the fixed default path is passed instead; ResetSiteUrl puts
        ' the same text back into the box. IIf evaluates both branches, which does no harm here
        ' because both are plain strings.
        AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1143122758), CStr(IIf(TextEdit01.Text = String.Empty, "/vyrobkovy/vyrobkovy", TextEdit01.Text)), False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub
    Private Sub OpenHelpLink(sender As Object, e As System.EventArgs)
        ' The literal is passed to OpenFileWithSplash as is; no control value takes part.
        AppHelper.OpenFileWithSplash("Daj názov pre prítomný počítač (pc):")
    End Sub
    '---------------------------------------------------------------------------------
    Private Sub ResetSiteUrl(sender As Object, e As System.EventArgs)
        ' Restores the default that ExportUrlToFile also falls back to. SaveSettings stores this
        ' box under its own value name.
        TextEdit01.Text = ("/vyrobkovy/vyrobkovy")
    End Sub
    Private Sub OnUploadSftpClick(sender As Object, e As System.EventArgs) Handles ConfirmButton.Click
        Try
            ' The button stays disabled while the upload runs. Finally re-enables it whatever the
            ' outcome, and the empty Catch absorbs anything SftpUploadFiles lets escape.
            ConfirmButton.Enabled = False
            SftpUploadFiles()
        Catch
        Finally
            ConfirmButton.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' FluentFTP variant of the upload. It uses the same host, credential and port fields and the
    ''' same test file as SftpUploadFiles, but has no protocol choice and no host key. It returns a
    ''' boxed Boolean: True after disconnecting, or False on any exception, with no message on
    ''' failure.
    ''' </summary>
    Private Function RunFtpUpload() As Object
        Try

            ' The wait form is shown before connecting and closed in Finally, so it disappears on
            ' both success and failure.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim ftps As New FluentFTP.FtpClient
            ftps.Host = DatabaseText.Text
            If TimeoutText.Text.Length > 0 Then
                ' The port is set only when TimeoutText has text; otherwise the client's default
                ' stays. Non-numeric text makes CInt throw, which lands in the Catch and returns
                ' False.
                ftps.Port = CInt(TimeoutText.Text)
            End If
            ' PortText supplies the user name and PasswordText the password, the same mapping
            ' SftpUploadFiles uses for UserName and Password.
            ftps.Credentials = New System.Net.NetworkCredential(PortText.Text, PasswordText.Text)
            ftps.Connect()

            ' A local file named Hol.txt next to the executable is rewritten with the text test,
            ' using code page 1253, on every run and then sent as the upload payload.
            Dim cestaPH As String = AppHelper.CombinePathSegments(Application.StartupPath, "Hol.txt")
            AppHelper.WriteBytesWithCodePage(cestaPH, "test", 1253)

            ' UserText holds the remote directory. CombineUrlSegments appends the same file name,
            ' so the remote copy is Hol.txt under that directory.
            Dim cestaSUB As String = AppHelper.CombineUrlSegments(UserText.Text, "Hol.txt")
            ' The True argument asks FluentFTP to create the remote directory if it is missing.
            ftps.UploadFile(cestaPH, cestaSUB, CType(-1, FluentFTP.FtpRemoteExists), True)
            ftps.Disconnect()
            ' The success text goes through ShowErrorAlert for five seconds, the same call the
            ' SFTP routine uses for each transferred file.
            GridHelper.ShowErrorAlert("Copy ok.", 5000)
            Return True
        Catch
            ' Any exception from connecting, writing the file or uploading gives False.
            Return False
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Function
    ''' <summary>
    ''' WinSCP upload used by the confirm button. It builds session options from the form, opens a
    ''' session, writes and uploads the Hol.txt test file, and reports each transferred file. It
    ''' returns True only when the session opened and Check raised no error; any exception is shown
    ''' for ten seconds and gives False.
    ''' </summary>
    Public Function SftpUploadFiles() As Boolean

        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            Dim sessionOptions As New WinSCP.SessionOptions()
            With sessionOptions
                ' A ThemeChoice value of 1 selects plain FTP with no host key. Any other value
                ' selects SFTP and needs ServerText to hold the SSH host key fingerprint.
                If ThemeChoice.EditValue = 1 Then
                    .Protocol = WinSCP.Protocol.Ftp
                Else
                    .Protocol = WinSCP.Protocol.Sftp
                    ' WinSCP checks the server key against this fingerprint when the session
                    ' opens, and Open fails if they do not match.
                    .SshHostKeyFingerprint = ServerText.Text
                End If
                .HostName = DatabaseText.Text
                .UserName = PortText.Text
                .Password = PasswordText.Text
                ' Same optional-port rule as RunFtpUpload: a blank box keeps the protocol default,
                ' for example 21 for FTP or 22 for SFTP.
                If TimeoutText.Text.Length > 0 Then
                    .PortNumber = CInt(TimeoutText.Text)
                End If
            End With

            ' Using disposes the session, which also closes the connection, on both normal exit
            ' and exception.
            Using session As New WinSCP.Session

                ' Connect
                session.Open(sessionOptions)

                ' Upload files
                Dim cestaPH As String = AppHelper.CombinePathSegments(Application.StartupPath, "Hol.txt")

                ' The test file is recreated before each upload, so PutFiles always has a local
                ' source.
                AppHelper.WriteBytesWithCodePage(cestaPH, "test", 1253)

                Dim transferOptions As WinSCP.TransferOptions
                Dim transferResult As WinSCP.TransferOperationResult

                ' CEsta k suboru UPLOAD
                Dim cestaSUB As String = AppHelper.CombineUrlSegments(UserText.Text, "Hol.txt")

                '-------------
                transferOptions = New WinSCP.TransferOptions()
                ' Binary mode sends the bytes exactly as written, so the code page 1253 content
                ' reaches the server unchanged.
                transferOptions.TransferMode = WinSCP.TransferMode.Binary

                ' False keeps the local file after the transfer. PutFiles records transfer
                ' failures in the result instead of throwing, which is why Check follows.
                transferResult = session.PutFiles(cestaPH, cestaSUB, False, transferOptions)

                ' Throw on any error
                transferResult.Check()

                ' Print results
                For Each transfer As WinSCP.TransferEventArgs In transferResult.Transfers
                    ' One alert appears per file in the result; with this single-file upload that
                    ' is one five-second alert.
                    GridHelper.ShowErrorAlert("Upload of " & transfer.FileName, 5000)
                Next
            End Using
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Function
    '-------------------------
    Private Sub ToggleSecondaryFieldEnabled(sender As Object, e As System.EventArgs) Handles ThemeChoice.EditValueChanged
        ' The host key box is usable only for SFTP, matching the choice SftpUploadFiles makes from
        ' the same value 1.
        If ThemeChoice.EditValue = 1 Then
            ServerText.Enabled = False
        Else
            ServerText.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Tests the WooCommerce connection using the URL in TextEdit04 and the key and secret in
    ''' TextEdit03 and TextEdit02. Exceptions raised by the awaited call are rethrown at the Await,
    ''' so they still reach this Catch.
    ''' </summary>
    Private Async Sub OnLoadCategoriesClick(sender As Object, e As System.EventArgs) Handles SimpleButton09.Click
        Try
            SimpleButton09.Enabled = False

            Dim bl As Boolean = True
            If TextEdit04.Text.ToLower.StartsWith("https") Then bl = False

            Dim restAPI = New WooCommerceNET.RestAPI(TextEdit04.Text, TextEdit03.Text, TextEdit02.Text, bl)
            Dim wc As New WooCommerceNET.WooCommerce.v3.WCObject(restAPI)

            Dim categories As New List(Of WooCommerceNET.WooCommerce.v3.ProductCategory)

            ' All categories are fetched only to prove that the URL and credentials work. The list
            ' is not used afterwards, and it replaces the empty list created above.
            categories = Await wc.Category.GetAll()

            DevExpress.XtraEditors.XtraMessageBox.Show("WooCommerce přípojka OK", "Test spojenia", System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Finally runs once the awaited call completes or fails, so the button is re-enabled
            ' either way.
            SimpleButton09.Enabled = True
        End Try


    End Sub

    ''' <summary>
    ''' This handler and ToggleCredentialFields both handle CheckEdit22.CheckedChanged, so one
    ''' toggle updates the caption and the two text boxes together.
    ''' </summary>
    Private Sub UpdateCheckBoxText(sender As Object, e As System.EventArgs) Handles CheckEdit22.CheckedChanged
        If CheckEdit22.Checked = False Then
            CheckEdit22.Text = "Možno spojazdniť"
        Else
            CheckEdit22.Text = "VŠETKO OK"
        End If
    End Sub
    Private Sub OpenOptionsForm(sender As Object, e As System.EventArgs)
        ' Same open-or-activate pattern as the editor handlers above.
        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143145988)) = False Then
            Dim formular = New RecordGridForm43(CallerVerifier.GetString2(-1144427983), String.Empty, "Záložta", True, True, True, Nothing)
            Me.AddOwnedForm(formular)
            formular.Show()
        End If
    End Sub
    Private Sub ToggleCredentialFields(sender As Object, e As System.EventArgs) Handles CheckEdit22.CheckedChanged
        ' Unchecked fills TextEdit06 and TextEdit05 with fixed notes; checked clears TextEdit06
        ' and puts a different note in TextEdit05. SaveSettings later stores whatever these boxes
        ' hold at that time.
        If CheckEdit22.Checked = False Then
            TextEdit06.Text = "VŠETKO V CENÁCH JE S DPH"
            TextEdit05.Text = "VŠETKO V CENÁCH JE BEZ DPH"
        Else
            TextEdit06.Text = String.Empty
            TextEdit05.Text = "KOEFIFCIENT SA NEPOUŽIVA"
        End If
    End Sub
End Class
