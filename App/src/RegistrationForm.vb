' A licence-registration dialog. On load it makes sure an encrypted date row exists, builds a
' signed request code from two decrypted database values and a current date, shows it, and then
' tries an online activation through a stored procedure in vChangePass. Instead, the user can type
' a 20-character code; Submit checks it with LicenseManager.ValidateExpiry and, when it passes,
' stores it encrypted through a script run. The handlers share the key, date and result fields, so
' CodeAcakAngka must run before vChangePass. vCekNoLisensi records success, and FormClosed uses it
' to decide whether closing ends the application.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Public NotInheritable Class RegistrationForm
    ''' <summary>
    ''' Set only by the constructor; when True, closing the form without a recorded registration
    ''' shuts the application down.
    ''' </summary>
    Dim _openX As Boolean
    ''' <summary>
    ''' Set True only after the scripts succeed in SubmitButton_Click or vChangePass, and cleared
    ''' when a typed code fails validation; FormClosed reads it.
    ''' </summary>
    Dim vCekNoLisensi As Boolean = False
    ''' <summary>
    ''' Machine and user keys are re-read from LicenseManager in each handler before any AesCrypto
    ''' call, so the keys are never stale.
    ''' </summary>
    Dim PassKunci1, PassKunci2 As String
    ''' <summary>
    ''' Filled by CodeAcakAngka from decrypted query results; vChangePass later converts NoXRM to a
    ''' date, so it has to hold text that FormatDateDashes can turn into a parseable date.
    ''' </summary>
    Dim NUID1, NoXRM As String
    ''' <summary>
    ''' Sent to the activation procedure as a SmallInt; it is 0 whenever Load found no stored
    ''' NoRekening.
    ''' </summary>
    Dim jmlspld As Integer
    ''' <summary>
    ''' Tuiitor holds the decrypted stored username sent to the procedure; NoRekening is decrypted
    ''' in Load, shown in SecondCodeEdit and also sent to the procedure.
    ''' </summary>
    Dim Tuiitor, NoRekening As String
    ''' <summary>
    ''' Date text from LicenseManager.GetLatestDate; it is both part of the request code and a date
    ''' parameter of the activation procedure.
    ''' </summary>
    Dim TglSekarang As String

    Public Sub New(Optional ByVal fromXX As Boolean = False)
        InitializeComponent()
        ' The parameter defaults to False, so a form created without an argument never ends the
        ' application when it closes.
        _openX = fromXX
    End Sub

    ' HANDLING SAAT FORM DI TUTUP 
    Private Sub RegistrationForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' If the shutdown itself throws, the Catch uses End, so the process still terminates.
        Try
            If _openX Then
                If Not vCekNoLisensi Then
                    AppHelper.ShutdownApplication()
                End If
            End If
        Catch ex As Exception

            End
        End Try

    End Sub

    ''' <summary>
    ''' Builds the request code shown in NameEdit and, as a side effect, sets NUID1, NoXRM and
    ''' TglSekarang for vChangePass; any exception returns an empty string.
    ''' </summary>
    Private Function CodeAcakAngka() As String
        Try
            ' DataAccess.ControlTypeName serves as shared scratch space: it holds each query text
            ' just before the call that runs it.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143526466)
            NUID1 = DataAccess2.ExecuteStringQuery(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            NUID1 = LicenseManager.DecryptText(NUID1, LicenseManager.CipherKey)

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143526557)
            NoXRM = DataAccess2.ExecuteStringQuery(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            NoXRM = LicenseManager.DecryptText(NoXRM, LicenseManager.CipherKey)

            TglSekarang = LicenseManager.GetLatestDate()

            Dim RanAcakX As String
            Dim RanAcak1, RanAcak2, RanAcak3 As String
            Dim RanNew1 As Random = New Random
            ' Random.Next(2, 10) returns 2 to 9, so each prefix adds exactly one digit character
            ' to the code.
            RanAcak1 = RanNew1.Next(2, 10)
            RanAcak2 = RanNew1.Next(2, 10)
            RanAcak3 = RanNew1.Next(0, 10)

            ' Because the parts are strings, + joins them as text. For example, digits 4 and 7
            ' with NUID1 "AB", NoXRM "CD" and date "X" give "4AB7CDX", which is then signed.
            RanAcakX = LicenseManager.SignActivationCode(RanAcak1 + NUID1 + RanAcak2 + NoXRM + TglSekarang)
            Return RanAcakX
            ' __________________________________________________________
            ' |           |           |                       |        |
            ' |RanAcak1   | NUID1     | RanAcak2              | NoXRM  | TglSekarang
            ' | 2 - 9     |           | 2 - 9                 |        | 
            ' |___________|___________|_______________________|________|

        Catch ex As Exception
            ' On failure NameEdit is left blank, and any fields already assigned before the
            ' exception keep their values.
            Return String.Empty
        End Try
    End Function

    Private Sub RegistrationForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Errors from the online activation attempt are swallowed, so the form still loads.
            LicenseManager.TryActivateOnline(False, False)
        Catch ex As Exception
        End Try
        Try
            Dim vAplikasi As String
            vAplikasi = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144217224))
            ' When the lookup is empty, the stored date is formatted, encrypted with CipherKey,
            ' wrapped in the two query fragments and written inside a transaction.
            If vAplikasi.Length = 0 Then
                DataAccess.ControlTypeName = AppHelper.FormatDateForDisplay(LicenseManager.ReadStoredDate())
                vAplikasi = DataAccess.ControlTypeName
                DataAccess.ControlTypeName = LicenseManager.EncryptText(DataAccess.ControlTypeName, LicenseManager.CipherKey)
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143526576) + DataAccess.ControlTypeName + CallerVerifier.GetString2(-1144025107)
                DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, 0, 30, CallerVerifier.GetString2(-1144166883))
            End If

            ' Must come before vChangePass, which converts NoXRM and TglSekarang into date
            ' parameters.
            NameEdit.Text = CodeAcakAngka()

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144166822)
            ' LastResult builds up a trace text; the Catch below appends the exception message to
            ' it as well.
            MainMenuHelper.LastResult = MainMenuHelper.LastResult + CallerVerifier.GetString2(-1143526647) + MainMenuHelper.DatabaseName + CallerVerifier.GetString2(-1144108132)
            NoRekening = DataAccess2.ExecuteStringQuery(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            MainMenuHelper.LastResult += CallerVerifier.GetString2(-1143526627)
            ' With no stored value, NoRekening stays empty, SecondCodeEdit is not changed and the
            ' count is 0.
            If NoRekening.Length > 0 Then
                PassKunci1 = LicenseManager.ReadMachineKey()
                PassKunci2 = LicenseManager.ReadUserKey()
                NoRekening = AesCrypto.Decrypt(NoRekening, PassKunci1, PassKunci2, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                SecondCodeEdit.Text = NoRekening
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143526171)
                jmlspld = DataAccess2.ExecuteIntQuery(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883))
            Else
                jmlspld = 0
            End If

            ' Submit stays disabled until CodeEdit_TextChanged counts exactly 20 code characters.
            SubmitButton.Enabled = False
            CodeEdit.Select()

            ' If connected and the flag query returns 0, an error is shown and Reload is disabled,
            ' but vChangePass still runs. If not connected, only a warning appears and no online
            ' activation is tried.
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag(CallerVerifier.GetString2(-1144166639)) = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144162069)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ReloadButton.Enabled = False
                End If
                vChangePass(True)
            Else
                ReloadButton.Enabled = False
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144162116)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            MainMenuHelper.LastResult = MainMenuHelper.LastResult + ex.Message.ToString + CallerVerifier.GetString2(-1144108132)
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' The form's texts are translated whether loading succeeded or failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub SubmitButton_Click(sender As Object, e As EventArgs) Handles SubmitButton.Click
        Try

            StatusPicture.Visible = True

            PassKunci1 = LicenseManager.ReadMachineKey()
            PassKunci2 = LicenseManager.ReadUserKey()

            Dim txtREG_USERNAME As String = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            Dim txtREG_PASS As String = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144166822), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)

            ' Empty stored values stay empty instead of being passed to Decrypt.
            If txtREG_USERNAME.Length > 0 Then
                txtREG_USERNAME = AesCrypto.Decrypt(txtREG_USERNAME, PassKunci1, PassKunci2, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            End If
            If txtREG_PASS.Length > 0 Then
                txtREG_PASS = AesCrypto.Decrypt(txtREG_PASS, PassKunci1, PassKunci2, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            End If

            ' Strips the input mask's "_" and "-" characters, so "ABCDE-FGHIJ-KLMNO-PQRST" becomes
            ' the 20-character "ABCDEFGHIJKLMNOPQRST".
            Dim txtPASS_MATCH As String = CodeEdit.Text.Replace("_", "").ToString.Replace("-", "")

            ' Re-entering the code that is already stored only shows an information message;
            ' nothing is validated or written.
            If txtREG_PASS = txtPASS_MATCH Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143526184)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The cleaned code is validated against the decrypted stored username.
            If LicenseManager.ValidateExpiry(txtPASS_MATCH, txtREG_USERNAME, False) Then
                StatusPicture.Image = ImageResources.GetBitmap1113()

                Dim resultGen As New List(Of String)
                ' Both the code and the prefix-stripped extra connection string are encrypted with
                ' the same machine and user keys, so the stored pair can later be decrypted with
                ' those keys.
                Dim IMEI1 As String = AesCrypto.Encrypt(txtPASS_MATCH, PassKunci1, PassKunci2, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                Dim IMEI2 As String = AesCrypto.Encrypt(LicenseManager.StripProductPrefix(DataAccess2.ExtraConnectionString), PassKunci1, PassKunci2, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                Dim NoRM As Integer = 0

                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144161318) + IMEI1 + CallerVerifier.GetString2(-1144161360)
                ' The branch below depends on NoRM being greater than 0 after this call; if it
                ' stays at its initial 0, the not-registered message is shown and the handler
                ' exits.
                DataAccess2.ExecuteNonQueryWithProgressAlt(DataAccess.ControlTypeName, String.Empty, NoRM, 30)
                If NoRM > 0 Then
                    resultGen.Add(CallerVerifier.GetString2(-1144161776) + IMEI1 + CallerVerifier.GetString2(-1144252568) + IMEI2 + CallerVerifier.GetString2(-1144101318))
                    ' The scripts run with a 300 timeout; only when they succeed is the count
                    ' reset and the registration recorded. A failed run shows no message here.
                    If DataAccess2.RunScriptsWithProgress(Me, resultGen, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), Nothing, 300, False) Then
                        LicenseManager.StoreSecondaryCount(0)
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143526369)) + System.Environment.NewLine + TranslationModule.Translate(CallerVerifier.GetString2(-1143526048)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        vCekNoLisensi = True
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143525675)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Else
                ' A rejected code switches the status image and clears the flag, so closing the
                ' form still shuts the application down.
                StatusPicture.Image = ImageResources.GetBitmap0142()
                vCekNoLisensi = False

                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143525443)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub RegistrationForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Alt+Shift+R opens the tools form owned by this form; any error is ignored.
            If e.KeyCode = Keys.R And e.Alt And e.Shift Then
                AppHost.AppHost.GetToolsForm().Show(Me)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        ' Cancel always ends the application, whatever _openX holds.
        AppHelper.ShutdownApplication()
    End Sub

    Private Sub CodeEdit_TextChanged(sender As Object, e As EventArgs) Handles CodeEdit.TextChanged
        ' Uses the same mask stripping as Submit, so the button enables exactly when the cleaned
        ' code is 20 characters long.
        If CodeEdit.Text.Replace("_", "").ToString.Replace("-", "").Length = 20 Then
            SubmitButton.Enabled = True
        Else
            SubmitButton.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs the same online activation as Load, on demand.
    ''' </summary>
    Private Sub ReloadButton_Click(sender As Object, e As EventArgs) Handles ReloadButton.Click
        vChangePass(False)
    End Sub

    ''' <summary>
    ''' Online activation: it calls a stored procedure with the username, NoRekening, the count and
    ''' three dates, and reads back a code, a message and an id. A positive id means the returned
    ''' code is stored the same way as in Submit, a second procedure releases that id, and the
    ''' application exits.
    ''' </summary>
    Private Sub vChangePass(ByVal paramX As Boolean)
        Dim cmdActivate, cmdRelease As SqlCommand
        Dim outCode, outMessage As String
        Dim outId As Integer
        Try
            PassKunci1 = LicenseManager.ReadMachineKey()
            PassKunci2 = LicenseManager.ReadUserKey()

            Tuiitor = DataAccess2.ExecuteStringQuery(CallerVerifier.GetString2(-1144162615), MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), True)
            If Tuiitor.Length > 0 Then
                Tuiitor = AesCrypto.Decrypt(Tuiitor, PassKunci1, PassKunci2, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                ' An empty stored username only triggers a warning; the procedure is still called,
                ' with an empty string.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143525566)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            cmdActivate = New SqlCommand(CallerVerifier.GetString2(-1143525137), DataAccess.CommandConnection)
            cmdActivate.CommandType = CommandType.StoredProcedure
            ' Input strings longer than the declared VarChar size (7 here, 25 for NoRekening) are
            ' trimmed by ADO.NET before they are sent.
            cmdActivate.Parameters.Add(CallerVerifier.GetString2(-1144161811), SqlDbType.VarChar, 7)
            cmdActivate.Parameters(CallerVerifier.GetString2(-1144161811)).Value = Tuiitor
            cmdActivate.Parameters.Add(CallerVerifier.GetString2(-1143525177), SqlDbType.VarChar, 25)
            cmdActivate.Parameters(CallerVerifier.GetString2(-1143525177)).Value = NoRekening
            cmdActivate.Parameters.Add(CallerVerifier.GetString2(-1143525167), SqlDbType.SmallInt)
            cmdActivate.Parameters(CallerVerifier.GetString2(-1143525167)).Value = jmlspld
            cmdActivate.Parameters.Add(CallerVerifier.GetString2(-1143525187), SqlDbType.Date)
            cmdActivate.Parameters(CallerVerifier.GetString2(-1143525187)).Value = LicenseManager.ReadStoredDate()
            cmdActivate.Parameters.Add(CallerVerifier.GetString2(-1143525247), SqlDbType.Date)
            ' Both conversions rely on fields set by CodeAcakAngka; if they fail, the outer Catch
            ' reports it before the procedure runs.
            cmdActivate.Parameters(CallerVerifier.GetString2(-1143525247)).Value = Convert.ToDateTime(LicenseManager.FormatDateDashes(NoXRM))
            cmdActivate.Parameters.Add(CallerVerifier.GetString2(-1143525228), SqlDbType.Date)
            cmdActivate.Parameters(CallerVerifier.GetString2(-1143525228)).Value = Convert.ToDateTime(LicenseManager.FormatDateDashes(TglSekarang))
            cmdActivate.Parameters.Add(CallerVerifier.GetString2(-1144161841), SqlDbType.VarChar, 25)
            cmdActivate.Parameters(CallerVerifier.GetString2(-1144161841)).Direction = ParameterDirection.Output
            ' A size of -1 declares varchar(max), so the message output is not length-limited.
            cmdActivate.Parameters.Add(CallerVerifier.GetString2(-1144161831), SqlDbType.VarChar, -1)
            cmdActivate.Parameters(CallerVerifier.GetString2(-1144161831)).Direction = ParameterDirection.Output
            cmdActivate.Parameters.Add(CallerVerifier.GetString2(-1144161834), SqlDbType.Int)
            cmdActivate.Parameters(CallerVerifier.GetString2(-1144161834)).Direction = ParameterDirection.Output

            Try
                outCode = String.Empty
                outMessage = String.Empty
                cmdActivate.ExecuteNonQuery()
                ' Null outputs keep their defaults, empty strings and an id of 0, so a null id is
                ' treated as a failure.
                If Not cmdActivate.Parameters(CallerVerifier.GetString2(-1144161841)).Value Is DBNull.Value Then outCode = CStr(cmdActivate.Parameters(CallerVerifier.GetString2(-1144161841)).Value)
                If Not cmdActivate.Parameters(CallerVerifier.GetString2(-1144161831)).Value Is DBNull.Value Then outMessage = CStr(cmdActivate.Parameters(CallerVerifier.GetString2(-1144161831)).Value)
                If Not cmdActivate.Parameters(CallerVerifier.GetString2(-1144161834)).Value Is DBNull.Value Then outId = CInt(cmdActivate.Parameters(CallerVerifier.GetString2(-1144161834)).Value)

                ' A positive id is the only success signal; otherwise the procedure's message is
                ' appended to a translated prefix and shown as a warning.
                If outId > 0 Then
                    StatusPicture.Image = ImageResources.GetBitmap1113()

                    Dim resultGen As New List(Of String)
                    ' The code returned by the procedure is stored exactly the way a typed code is
                    ' stored in SubmitButton_Click.
                    Dim IMEI1 As String = AesCrypto.Encrypt(outCode, PassKunci1, PassKunci2, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                    Dim IMEI2 As String = AesCrypto.Encrypt(LicenseManager.StripProductPrefix(DataAccess2.ExtraConnectionString), PassKunci1, PassKunci2, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
                    Dim NoRM As Integer = 0

                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144161318) + IMEI1 + CallerVerifier.GetString2(-1144161360)
                    DataAccess2.ExecuteNonQueryWithProgressAlt(DataAccess.ControlTypeName, String.Empty, NoRM, 30)
                    If NoRM > 0 Then
                        resultGen.Add(CallerVerifier.GetString2(-1144161776) + IMEI1 + CallerVerifier.GetString2(-1144252568) + IMEI2 + CallerVerifier.GetString2(-1144101318))
                        If DataAccess2.RunScriptsWithProgress(Me, resultGen, MainMenuHelper.DatabaseName, CallerVerifier.GetString2(-1144166883), Nothing, 300, False) Then
                            LicenseManager.StoreSecondaryCount(0)

                            ' The connection is reopened and the id released only after the
                            ' scripts have succeeded, so a failed store leaves the id unreleased.
                            DataAccess.ReopenConnection(DataAccess.CommandConnection)
                            cmdRelease = New SqlCommand(CallerVerifier.GetString2(-1143525251), DataAccess.CommandConnection)
                            cmdRelease.CommandType = CommandType.StoredProcedure
                            cmdRelease.Parameters.Add(CallerVerifier.GetString2(-1144161834), SqlDbType.Int)
                            cmdRelease.Parameters(CallerVerifier.GetString2(-1144161834)).Value = outId
                            cmdRelease.ExecuteNonQuery()

                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143526369)) + System.Environment.NewLine + TranslationModule.Translate(CallerVerifier.GetString2(-1143526048)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            vCekNoLisensi = True
                            ' Unlike Submit, a successful online activation ends the application
                            ' immediately after the message is shown.
                            AppHelper.ShutdownApplication()
                        End If
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143525675)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144334004)) + outMessage, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                cmdActivate = Nothing
            End Try
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
