' Edits and tests the database connection settings kept as named values under
' DataAccess.SettingsKey in the registry. There are two sets of values: names without a suffix,
' used when ShowAdvancedCheck is ticked, and names ending in 1, used otherwise. LoadKeys and
' SaveValues each pick the set from that checkbox at the moment they run. In the ticked state each
' unsuffixed value holds a semicolon-separated list, which LoadServerList splits into grid rows
' and ExpandButton_Click joins back into the text fields for saving. ConnectButton_Click builds a
' connection string from the fields into the shared DataAccess.ControlTypeName and opens it only
' as a test, while RunProcedureButton_Click can fill the fields from a database function after
' checking the user's rights.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraSplashScreen
Imports Microsoft.Win32

Public NotInheritable Class ConnectionSettingsForm

    Private keyhklm As RegistryKey

    Private Sub ConnectionSettingsForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub


    ''' <summary>
    ''' Loads the values for the initial ShowAdvancedCheck state, then calls its CheckedChanged
    ''' handler directly, because that event fires only on a change, so the group enabling and form
    ''' width match the initial tick.
    ''' </summary>
    Private Sub ConnectionSettingsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If Not MainMenuHelper.IsFeatureAllowed(175, "Konfigurace") Then
                XtraMessageBox.Show(TranslationModule.Translate("ate tento program nemáte oprávnìní. :) URL: ") & CStr(175) & vbNewLine & vbNewLine & AppHelper.AppInfo, TranslationModule.Translate("Chyba"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            LoadKeys()
            ShowAdvancedCheck_CheckedChanged(Nothing, Nothing)
            If CBool(LicenseManager.IsSeatFree()) Then PasteButton.Visible = False

            ' Reached only when nothing above throws; on an exception the message is shown for
            ' 10000 ms instead.
            SplashScreenManager.CloseForm(False)
        Catch MsgEx As Exception
            GridHelper.ShowTimedAlert(MsgEx.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the form is translated even when loading failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub


    Private Sub SaveValues()
        Try
            ' A save is refused while ServerBox is empty, before any registry value is written.
            If ServerBox.Text.Length = 0 Then
                XtraMessageBox.Show("Musíte zadat IP adresu nebo název serveru", "Chyba", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' All three conditions must hold: the sentinel equals 784512, the element at index 7
            ' of FormLauncher.CodeChars is "D", and ManualSettingsCheck is ticked; then nothing is
            ' saved.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "D" And ManualSettingsCheck.Checked Then
                XtraMessageBox.Show(TranslationModule.Translate("Tato volba není v této verzi k dispozici."), TranslationModule.Translate("Chyba"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The set of names written depends only on ShowAdvancedCheck at save time, not on
            ' which set LoadKeys read, so toggling the box between load and save writes the shown
            ' values under the other names.
            If ShowAdvancedCheck.Checked Then
                DataAccess.SettingsKey.SetValue("Server_ip", ServerCombo.Text, Microsoft.Win32.RegistryValueKind.String)
                DataAccess.SettingsKey.SetValue("Server_bd", ServerBox.Text, Microsoft.Win32.RegistryValueKind.String)
                DataAccess.SettingsKey.SetValue("Server_user", DatabaseBox.Text, Microsoft.Win32.RegistryValueKind.String)
                ' The password is stored encrypted with LicenseManager.CipherKey; LoadKeys and
                ' LoadServerList read it back through DataAccess.DecryptIfNeeded.
                DataAccess.SettingsKey.SetValue("Server_pass", LicenseManager.EncryptText(PasswordBox.Text, LicenseManager.CipherKey), Microsoft.Win32.RegistryValueKind.String)
                ' Booleans are stored as DWORD values, which LoadKeys turns back into Boolean with
                ' CBool.
                DataAccess.SettingsKey.SetValue("autologin", IntegratedSecurityCheck.Checked, Microsoft.Win32.RegistryValueKind.DWord)
                ' The PortSpin text stored under AdminPass is what ConnectButton_Click appends as
                ' Connection Timeout; LoadKeys falls back to 10 when it is missing.
                DataAccess.SettingsKey.SetValue("AdminPass", PortSpin.Text, Microsoft.Win32.RegistryValueKind.String)
            Else
                ' Only the standard set stores the ManualSettingsCheck state and the .FDB file
                ' path.
                DataAccess.SettingsKey.SetValue("Server_auto", ManualSettingsCheck.Checked, Microsoft.Win32.RegistryValueKind.DWord)
                DataAccess.SettingsKey.SetValue("Server_ip1", ServerCombo.Text, Microsoft.Win32.RegistryValueKind.String)
                DataAccess.SettingsKey.SetValue("Server_bd1", ServerBox.Text, Microsoft.Win32.RegistryValueKind.String)
                DataAccess.SettingsKey.SetValue("Server_user1", DatabaseBox.Text, Microsoft.Win32.RegistryValueKind.String)
                DataAccess.SettingsKey.SetValue("Server_pass1", LicenseManager.EncryptText(PasswordBox.Text, LicenseManager.CipherKey), Microsoft.Win32.RegistryValueKind.String)
                DataAccess.SettingsKey.SetValue("autologin1", IntegratedSecurityCheck.Checked, Microsoft.Win32.RegistryValueKind.DWord)
                DataAccess.SettingsKey.SetValue("AdminPass1", PortSpin.Text, Microsoft.Win32.RegistryValueKind.String)
                DataAccess.SettingsKey.SetValue("Server_Servers1", FilePathBox.Text, Microsoft.Win32.RegistryValueKind.String)
            End If


            GridHelper.ShowWarningNotice(String.Empty)
        Catch MsgEx As Exception
            ' Values are written one by one, so a failure part way through leaves the earlier ones
            ' already saved.
            GridHelper.ShowTimedAlert(MsgEx.Message.ToString, 10000)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Fills the fields from the set of names chosen by ShowAdvancedCheck, using an empty string,
    ''' False or 10 when a value is absent.
    ''' </summary>
    Private Sub LoadKeys()
        Try

            If ShowAdvancedCheck.Checked Then
                ServerCombo.Text = CStr(DataAccess.SettingsKey.GetValue("Server_ip", String.Empty))
                ServerBox.Text = CStr(DataAccess.SettingsKey.GetValue("Server_bd", String.Empty))
                DatabaseBox.Text = CStr(DataAccess.SettingsKey.GetValue("Server_user", String.Empty))
                PasswordBox.Text = DataAccess.DecryptIfNeeded(CStr(DataAccess.SettingsKey.GetValue("Server_pass", String.Empty)))
                IntegratedSecurityCheck.Checked = CBool(DataAccess.SettingsKey.GetValue("autologin", False))
                PortSpin.Text = CStr(DataAccess.SettingsKey.GetValue("AdminPass", 10))
            Else
                ManualSettingsCheck.Checked = CBool(DataAccess.SettingsKey.GetValue("Server_auto", False))
                ' Called directly because assigning Checked raises CheckedChanged only when the
                ' value changes, so ConnectionGroup is updated even when the box already had the
                ' stored state.
                ManualSettingsCheck_CheckedChanged(Nothing, Nothing)
                ServerCombo.Text = CStr(DataAccess.SettingsKey.GetValue("Server_ip1", String.Empty))
                ServerBox.Text = CStr(DataAccess.SettingsKey.GetValue("Server_bd1", String.Empty))
                DatabaseBox.Text = CStr(DataAccess.SettingsKey.GetValue("Server_user1", String.Empty))
                PasswordBox.Text = DataAccess.DecryptIfNeeded(CStr(DataAccess.SettingsKey.GetValue("Server_pass1", String.Empty)))
                IntegratedSecurityCheck.Checked = CBool(DataAccess.SettingsKey.GetValue("autologin1", False))
                PortSpin.Text = CStr(DataAccess.SettingsKey.GetValue("AdminPass1", 10))
                FilePathBox.Text = CStr(DataAccess.SettingsKey.GetValue("Server_Servers1", String.Empty))
            End If

        Catch MsgEx As Exception
            ' Errors appear in a plain message box here, not the timed alert used elsewhere, and
            ' fields assigned before the failure keep their new text.
            XtraMessageBox.Show(MsgEx.Message.ToString)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Only tests the entered settings; the connection is closed afterwards, but
    ''' DataAccess.ControlTypeName keeps the built string whether or not the open succeeds.
    ''' </summary>
    Private Sub ConnectButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConnectButton.Click
        If ServerBox.Text.Length = 0 Then
            XtraMessageBox.Show("Musíte zadat IP adresu nebo název serveru", "Chyba", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' Disabled until the Finally block, which runs on every path through the Try.
            ConnectButton.Enabled = False
            Dim con As New SqlConnection

            Try
                ' A non-empty file path takes priority: ServerCombo becomes the data source and
                ' the file path the catalog, and the credential fields and IntegratedSecurityCheck
                ' are ignored.
                If FilePathBox.Text.Length > 0 Then
                    If Not System.IO.File.Exists(FilePathBox.Text) Then
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate("Databaze .FDB ""{0}"" neexistuje"), FilePathBox.Text), TranslationModule.Translate("Chyba"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Exit Sub inside Try still runs Finally, so the button is re-enabled and
                        ' the connection disposed.
                        Exit Sub
                    End If
                    Try
                        ' Any exception from this call is swallowed, so the test goes on to build
                        ' the connection string.
                        DataAccess.RunShellCommandAlt(ServerCombo.Text, Nothing, False, True)
                    Catch ex As Exception
                    End Try
                    DataAccess.ControlTypeName = "Data Source=" & ServerCombo.Text & ";Initial Catalog=" & FilePathBox.Text & ";"
                Else
                    ' DatabaseBox supplies the User ID and PasswordBox the password; both are
                    ' disabled by IntegratedSecurityCheck_CheckedChanged when integrated security
                    ' is ticked.
                    If Not IntegratedSecurityCheck.Checked Then
                        DataAccess.ControlTypeName = "Data Source=" & ServerCombo.Text & ";Initial Catalog=" & ServerBox.Text & ";Persist Security Info=True;Integrated Security=False;User ID=" & DatabaseBox.Text & ";Password=" & PasswordBox.Text & ";"
                    Else
                        DataAccess.ControlTypeName = "Data Source=" & ServerCombo.Text & ";Initial Catalog=" & ServerBox.Text & ";Persist Security Info=True;Integrated Security=True"
                        DataAccess.ControlTypeName += ";Trusted_Connection=Yes"
                    End If
                End If
                ' Example: ServerCombo "srv", ServerBox "db", integrated security ticked and
                ' PortSpin "10" give "Data Source=srv;Initial Catalog=db;Persist Security
                ' Info=True;Integrated Security=True;Trusted_Connection=Yes;Connection
                ' Timeout=10;".
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & ";Connection Timeout=" & PortSpin.Text & ";"

                con.ConnectionString = DataAccess.ControlTypeName
                ' Opening is the whole test; no command is run.
                con.Open()
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Připojení se povedlo !!!"), 5000)
            Catch MsgEx As Exception
                ' The exception's own message is not shown, only a fixed failure text for 10000
                ' ms.
                GridHelper.ShowTimedAlert(TranslationModule.Translate("Připojení se nezdařilo !!! "), 10000)
            Finally
                con.Close()
                con.Dispose()
                ConnectButton.Enabled = True
            End Try

        End If
    End Sub

    ''' <summary>
    ''' With integrated security the user and password fields play no part in ConnectButton_Click,
    ''' so they are disabled while it is ticked.
    ''' </summary>
    Private Sub IntegratedSecurityCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles IntegratedSecurityCheck.CheckedChanged
        DatabaseBox.Enabled = Not IntegratedSecurityCheck.Checked
        PasswordBox.Enabled = Not IntegratedSecurityCheck.Checked
    End Sub

    ''' <summary>
    ''' This button saves rather than tests; the connection test is in ConnectButton_Click.
    ''' </summary>
    Private Sub TestButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TestButton.Click
        SaveValues()
    End Sub

    Private Sub ManualSettingsCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ManualSettingsCheck.CheckedChanged
        ConnectionGroup.Enabled = ManualSettingsCheck.Checked ' sekce pro jedno připojení
    End Sub

    ''' <summary>
    ''' In the advanced state, reloads the unsuffixed values into both the fields and the grid;
    ''' exceptions from either path are swallowed.
    ''' </summary>
    Private Sub HelpButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HelpButton.Click
        Try
            If ShowAdvancedCheck.Checked Then
                LoadKeys()
                LoadServerList()
            Else
                ' Ticking raises ShowAdvancedCheck_CheckedChanged, which widens the form, but
                ' LoadKeys is not called, so the fields keep the standard-set values until the
                ' button is pressed again.
                ShowAdvancedCheck.Checked = True
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Více konfigurací není k dispozici. Pokud váš název serveru konìí ""n"" je k dispozici program ""Originál MegaApp"" pro multi konfiguraci."), 5000)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds one grid row per server entry from the unsuffixed registry values, each holding a
    ''' semicolon-separated list whose positions line up across the four values.
    ''' </summary>
    Private Sub LoadServerList()
        Try
            Dim sts As New DataTable
            DataAccess.AddStringColumn(sts, "cjmeno", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(sts, "database", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(sts, "user", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(sts, "heslo", False, 0, String.Empty, String.Empty, -1)

            Dim lines As String

            Dim list1 As New List(Of String)
            Dim list2 As New List(Of String)
            Dim list3 As New List(Of String)
            Dim list4 As New List(Of String)

            lines = CStr(DataAccess.SettingsKey.GetValue("Server_ip", String.Empty))
            list1 = lines.Split(";"c).ToList

            lines = CStr(DataAccess.SettingsKey.GetValue("Server_bd", String.Empty))
            list2 = lines.Split(";"c).ToList

            lines = CStr(DataAccess.SettingsKey.GetValue("Server_user", String.Empty))
            list3 = lines.Split(";"c).ToList

            ' The password value is decrypted as a whole and only then split, matching
            ' ExpandButton_Click, which joins plain passwords into one field that SaveValues
            ' encrypts as a single string.
            lines = DataAccess.DecryptIfNeeded(CStr(DataAccess.SettingsKey.GetValue("Server_pass", String.Empty)))
            list4 = lines.Split(";"c).ToList

            ' Rows follow the Server_ip list; shorter lists are padded with empty strings and
            ' extra entries in longer lists are dropped. Example: Server_ip "a;b" and Server_bd
            ' "x" give rows (a, x) and (b, empty). An empty Server_ip still yields one row,
            ' because splitting an empty string returns one empty element.
            For i As Integer = 0 To list1.Count - 1
                Dim rw As DataRow = sts.NewRow()
                rw("cjmeno") = list1(i)
                rw("database") = If(i < list2.Count, list2(i), String.Empty)
                rw("user") = If(i < list3.Count, list3(i), String.Empty)
                rw("heslo") = If(i < list4.Count, list4(i), String.Empty)
                sts.Rows.Add(rw)
            Next

            ResultsGrid.DataSource = sts
            ' View columns are looked up by the DataTable column names above, so renaming one must
            ' be matched here.
            ResultsView.Columns("cjmeno").Width = 140
            ResultsView.Columns("database").Width = 100
            ResultsView.Columns("user").Width = 80
            ResultsView.Columns("heslo").Width = 60
        Catch MsgEx As Exception
            GridHelper.ShowTimedAlert(MsgEx.Message.ToString, 10000)
            Exit Sub
        End Try
    End Sub

    'Vyplnení data
    Private Sub ExpandButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExpandButton.Click
        ' Reverses LoadServerList by joining the grid rows back into semicolon-separated field
        ' text, which SaveValues then writes under the unsuffixed names.
        Try
            ServerCombo.Text = String.Empty
            ServerBox.Text = String.Empty
            DatabaseBox.Text = String.Empty
            PasswordBox.Text = String.Empty

            ' Example: rows (a, x) and (b, empty) give ServerCombo "a;b;" and ServerBox "x;;",
            ' which the trims below turn into "a;b" and "x;".
            For i As Integer = 0 To ResultsView.DataRowCount - 1
                ServerCombo.Text += ResultsView.GetRowCellValue(i, "cjmeno") & ";"
                ServerBox.Text += ResultsView.GetRowCellValue(i, "database") & ";"
                DatabaseBox.Text += ResultsView.GetRowCellValue(i, "user") & ";"
                PasswordBox.Text += ResultsView.GetRowCellValue(i, "heslo") & ";"
            Next
            ' Only one trailing separator is removed, so an empty last cell keeps its place in the
            ' list; with no rows every field stays empty.
            If ServerCombo.Text.EndsWith(";") Then ServerCombo.Text = ServerCombo.Text.Substring(0, ServerCombo.Text.Length - 1)
            If ServerBox.Text.EndsWith(";") Then ServerBox.Text = ServerBox.Text.Substring(0, ServerBox.Text.Length - 1)
            If DatabaseBox.Text.EndsWith(";") Then DatabaseBox.Text = DatabaseBox.Text.Substring(0, DatabaseBox.Text.Length - 1)
            If PasswordBox.Text.EndsWith(";") Then PasswordBox.Text = PasswordBox.Text.Substring(0, PasswordBox.Text.Length - 1)

        Catch MsgEx As Exception
            GridHelper.ShowTimedAlert(MsgEx.Message.ToString, 10000)
            Exit Sub
        End Try
    End Sub

    Private Sub ConnectionSettingsForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Alt+Shift+F11 toggles the password mask between "*" and ChrW(0), which leaves the text
        ' unmasked.
        If e.KeyCode = Keys.F11 And e.Alt And e.Shift Then
            If PasswordBox.Properties.PasswordChar = "*" Then   ' Vypnuti "*" při zadávání hesla do edittextu
                PasswordBox.Properties.PasswordChar = ChrW(0)
            Else
                PasswordBox.Properties.PasswordChar = "*"c
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            ' F10 replaces the server text with a fixed name.
            ServerCombo.Text = "Talvavo"
        End If
    End Sub

    Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BrowseButton.Click
        Try
            ' Exceptions from the browse helper are swallowed, leaving the path unchanged; any
            ' non-empty path makes ConnectButton_Click test against that file.
            FilePathBox.Text = AppHelper.BrowseForFilteredFile("KOA32", FilePathBox.Text, False, "FDB databazi", String.Empty)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub InfoButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InfoButton.Click
        AppHost.AppHost.LoggingSettingsForm.Show(Me)
    End Sub

    ''' <summary>
    ''' The button is hidden at load when LicenseManager.IsSeatFree returns True.
    ''' </summary>
    Private Sub PasteButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PasteButton.Click
        AppHelper.TogglePasswordMask(PasswordBox)
    End Sub

    ''' <summary>
    ''' Requires an active connection and a non-zero "Servis" flag, then fills the connection fields
    ''' from the outputs of Login_Fce_crypt after the user confirms.
    ''' </summary>
    Private Sub RunProcedureButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RunProcedureButton.Click
        Try
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag("Servis") = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Nemáte oprávnìní povìšení bìžného programu"), TranslationModule.Translate("Chyba"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Uživatel není pøihlášen"), TranslationModule.Translate("Chyba"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim cmd As SqlCommand
            Dim strHL, ErrorText As String
            Dim machineKey As String = LicenseManager.ReadMachineKey()
            Dim userKey As String = LicenseManager.ReadUserKey()

            ' The stored USERCODE value is AES-decrypted with the machine and user keys from
            ' LicenseManager; an empty read or an empty decryption result stops the method before
            ' the user is asked anything.
            strHL = DataAccess2.ExecuteStringQuery("USERCODE", MainMenuHelper.DatabaseName, "Hodnota", True)
            If strHL.Length > 0 Then
                strHL = AesCrypto.Decrypt(strHL, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Výsledný závěr databázové kontroly je s chybou. Další práce není možná !!! "), TranslationModule.Translate("Chyba"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                strHL = String.Empty
            End If

            If strHL.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Výsledný závěr databázové kontroly je s chybou. Další práce není možná !!! "), TranslationModule.Translate("Chyba"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Only Yes continues; No, Cancel and closing the dialog all exit, and the second
            ' button (No) is the default.
            If Not (XtraMessageBox.Show(TranslationModule.Translate("Zeditování pøipojeni je možno pouze s pøihlášením povìøenou osoby. Èást formuláøe se naplní pevnými hodnotami." & vbNewLine & "Chcete pokraèovat ???"), TranslationModule.Translate("Edit"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then Exit Sub

            ' The shared command connection is reopened before the command is bound to it.
            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            cmd = New SqlCommand("select * from Login_Fce_crypt(@USERCODE, @Server, @USER, @heslo, @heslo_exp )", DataAccess.CommandConnection)
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Parameters.Add("@USERCODE", SqlDbType.VarChar, 7)
            cmd.Parameters("@USERCODE").Value = strHL

            cmd.Parameters.Add("@Server", SqlDbType.VarChar, 50)
            cmd.Parameters("@Server").Direction = ParameterDirection.Output

            cmd.Parameters.Add("@USER", SqlDbType.VarChar, 50)
            cmd.Parameters("@USER").Direction = ParameterDirection.Output

            cmd.Parameters.Add("@heslo", SqlDbType.VarChar, 50)
            cmd.Parameters("@heslo").Direction = ParameterDirection.Output

            cmd.Parameters.Add("@heslo_exp", SqlDbType.VarChar, 50)
            cmd.Parameters("@heslo_exp").Direction = ParameterDirection.Output

            ' A size of -1 makes this a varchar(max) output.
            cmd.Parameters.Add("@coerror", SqlDbType.VarChar, -1)
            cmd.Parameters("@coerror").Direction = ParameterDirection.Output

            ErrorText = String.Empty

            cmd.ExecuteNonQuery()
            ' Each output fills its field only when it is not null or empty, otherwise the field
            ' keeps its text. The outputs go to ServerCombo, ServerBox, DatabaseBox and
            ' PasswordBox, the same fields ConnectButton_Click reads as data source, catalog, user
            ' ID and password.
            If Not AppHelper.IsNullOrEmptyValue(cmd.Parameters("@Server").Value) Then ServerCombo.Text = CStr(cmd.Parameters("@Server").Value)
            If Not AppHelper.IsNullOrEmptyValue(cmd.Parameters("@USER").Value) Then ServerBox.Text = CStr(cmd.Parameters("@USER").Value)
            If Not AppHelper.IsNullOrEmptyValue(cmd.Parameters("@heslo").Value) Then DatabaseBox.Text = CStr(cmd.Parameters("@heslo").Value)
            If Not AppHelper.IsNullOrEmptyValue(cmd.Parameters("@heslo_exp").Value) Then PasswordBox.Text = CStr(cmd.Parameters("@heslo_exp").Value)
            If Not (cmd.Parameters("@coerror").Value Is DBNull.Value) Then ErrorText = CStr(cmd.Parameters("@coerror").Value)
            ' Fields are already filled when an error is reported; nothing here writes the
            ' registry, so saving still needs TestButton.
            If ErrorText.Length > 0 Then
                GridHelper.ShowErrorAlert(ErrorText, 5000)
                Exit Sub
            End If
        Catch MsgEx As Exception
            XtraMessageBox.Show(MsgEx.Message.ToString, TranslationModule.Translate("Chyba"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ViewLogButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewLogButton.Click
        ' DataAccess.IsDirty alone decides which of the two forms opens, owned by this form.
        If DataAccess.IsDirty Then
            AppHost.AppHost.ServerApplicationForm.Show(Me)
        Else
            AppHost.AppHost.LocalApplicationForm.Show(Me)
        End If
    End Sub

    ''' <summary>
    ''' Switches layout only: the fields are not reloaded, so they keep whatever was loaded for the
    ''' previous state.
    ''' </summary>
    Private Sub ShowAdvancedCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ShowAdvancedCheck.CheckedChanged
        ManualGroup.Enabled = ShowAdvancedCheck.Checked
        ExpandButton.Visible = ShowAdvancedCheck.Checked

        If ShowAdvancedCheck.Checked Then
            ' Only the width changes, 960 when ticked and 450 otherwise; the height is kept.
            Me.Size = New Point(960, Me.Size.Height)
        Else
            Me.Size = New Point(450, Me.Size.Height)
        End If
    End Sub

    Private Sub PickServerButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PickServerButton.Click
        ' Fills the server combo through the DataAccess helper, replacing nothing else on the
        ' form.
        DataAccess.FillComboWithRegistry(ServerCombo)
    End Sub

End Class
