' Loads four FTP settings from the database, decrypts them and shows them in four masked boxes,
' then lets the user save them back encrypted, test a SQL Server connection built from the same
' boxes, or fill the boxes from a stored procedure keyed by a decrypted registration id. The four
' string fields hold the values read at form open, and AyarlariKaydet compares against them to
' decide which settings to send, so the Load path must run before Submit. CheckCredentials repeats
' the stored-procedure lookup and saves its results under the same four setting names without
' touching the boxes.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports Microsoft.Win32

Public NotInheritable Class SettingsForm9

    Dim anaKayit As RegistryKey
    ' Texts not in the source hold their own names (ttysecurity is the command whose flag
    ' allows the lookups). The connection string's end adds nothing, so the test connects with the
    ' four boxes alone.
    Const Aciklama_ayrac As String = "Aciklama_ayrac"
    Const ftpTestSunucu As String = "ftpTestSunucu"
    Const ttysecurity As String = "ttysecurity"
    Const baglanti_metni_sonu As String = ""
    ''' <summary>
    ''' Decrypted values read by ftpSunucuAyarlariniGoster, in box order (first to fourth). After a
    ''' save, every field that was sent holds its ciphertext instead.
    ''' </summary>
    Dim ftpSunucuStr, ftpKullaniciStr, ftpSunucuSifreStr, ftpSunucuPortStr As String

    Private Sub SettingsForm9_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub

    Private Sub SettingsForm9_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If MainMenuHelper.IsFeatureAllowed(175, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Gösterilmek istenen form için lisansınız bulunmamaktadır. Lütfen yetkiniz olan formlara ulaşmak için destek alınız. F: ") & 175 & Aciklama_ayrac & AppHelper.AppInfo, TranslationModule.Translate("Sözleşme Bilgisi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Fills the boxes and the four fields that AyarlariKaydet later tests. Because it
            ' catches its own errors, a failed read does not stop the splash screen from closing.
            ftpSunucuAyarlariniGoster()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs whether loading succeeded or threw, so the form's texts are translated in both
            ' cases.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Encrypts each qualifying box value with LicenseManager.CipherKey and builds one "Name:
    ''' ciphertext" line per setting, ending in Aciklama_ayrac. All lines go to the database in a
    ''' single RunScriptsWithProgress call. If a field is still Nothing because loading failed
    ''' before assigning it, reading its Length throws, and the Catch shows that message instead.
    ''' </summary>
    Private Sub AyarlariKaydet()
        Try

            Dim gondermek_icin As List(Of String) = New List(Of String)
            ' A field is sent when the value loaded at form open was non-empty or when text was
            ' typed into its box.
            If ftpSunucuStr.Length > 0 OrElse FirstPasswordBox.Text.Length > 0 Then
                ' Example: FtpPort loaded as "21" and the box was then cleared. The field's Length
                ' is 2, so the test passes and the empty box text is encrypted and sent. A setting
                ' that was empty at load and is still empty is left out.
                ftpSunucuStr = FirstPasswordBox.Text
                ftpSunucuStr = LicenseManager.EncryptText(ftpSunucuStr, LicenseManager.CipherKey)
                gondermek_icin.Add("FtpSunucu" & ": " & ftpSunucuStr & Aciklama_ayrac)
            End If
            If ftpKullaniciStr.Length > 0 OrElse SecondPasswordBox.Text.Length > 0 Then
                ftpKullaniciStr = SecondPasswordBox.Text
                ftpKullaniciStr = LicenseManager.EncryptText(ftpKullaniciStr, LicenseManager.CipherKey)
                gondermek_icin.Add("FtpKullanici" & ": " & ftpKullaniciStr & Aciklama_ayrac)
            End If
            If ftpSunucuSifreStr.Length > 0 OrElse ThirdPasswordBox.Text.Length > 0 Then
                ftpSunucuSifreStr = ThirdPasswordBox.Text
                ftpSunucuSifreStr = LicenseManager.EncryptText(ftpSunucuSifreStr, LicenseManager.CipherKey)
                gondermek_icin.Add("FtpSifre" & ": " & ftpSunucuSifreStr & Aciklama_ayrac)
            End If
            If ftpSunucuPortStr.Length > 0 OrElse FourthPasswordBox.Text.Length > 0 Then
                ftpSunucuPortStr = FourthPasswordBox.Text
                ftpSunucuPortStr = LicenseManager.EncryptText(ftpSunucuPortStr, LicenseManager.CipherKey)
                gondermek_icin.Add("FtpPort" & ": " & ftpSunucuPortStr & Aciklama_ayrac)
            End If
            ' The call is made even when no setting qualified, with an empty list. True shows the
            ' notice and False shows the failure alert.
            Dim kaydet As Boolean = DataAccess2.RunScriptsWithProgress(Me, gondermek_icin, MainMenuHelper.DatabaseName, "", Nothing, 300, False)
            If kaydet = True Then GridHelper.ShowWarningNotice(String.Empty)
            If kaydet = False Then GridHelper.ShowTimedAlert(TranslationModule.Translate("Ayarlar gönderilemedi."), 10000)
        Catch ex As System.Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The four queries run first, then the four decrypts, and only then are the boxes filled. If
    ''' the third query throws, the third and fourth fields keep their earlier values and no box is
    ''' changed. The Catch only shows the message.
    ''' </summary>
    Private Sub ftpSunucuAyarlariniGoster()
        Try
            ftpSunucuStr = DataAccess2.ExecuteStringQuery("FtpSunucu", MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
            ftpKullaniciStr = DataAccess2.ExecuteStringQuery("FtpKullanici", MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
            ftpSunucuSifreStr = DataAccess2.ExecuteStringQuery("FtpSifre", MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)
            ftpSunucuPortStr = DataAccess2.ExecuteStringQuery("FtpPort", MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting, True)

            ftpSunucuStr = LicenseManager.DecryptText(ftpSunucuStr, LicenseManager.CipherKey)
            ftpKullaniciStr = LicenseManager.DecryptText(ftpKullaniciStr, LicenseManager.CipherKey)
            ftpSunucuSifreStr = LicenseManager.DecryptText(ftpSunucuSifreStr, LicenseManager.CipherKey)
            ftpSunucuPortStr = LicenseManager.DecryptText(ftpSunucuPortStr, LicenseManager.CipherKey)

            FirstPasswordBox.Text = ftpSunucuStr
            SecondPasswordBox.Text = ftpKullaniciStr
            ThirdPasswordBox.Text = ftpSunucuSifreStr
            FourthPasswordBox.Text = ftpSunucuPortStr
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Tests a SQL Server login built from the four boxes, in order server, database, user id,
    ''' password. Only the open is attempted; nothing is queried.
    ''' </summary>
    Private Sub TestConnectionButton_Click(sender As Object, e As EventArgs) Handles TestConnectionButton.Click
        Dim baglanti As New SqlConnection
        Try
            ' The string is kept in DataAccess.ControlTypeName, so it stays there after the test
            ' whether or not the connection opened.
            DataAccess.ControlTypeName = " Server=" & FirstPasswordBox.Text & "; Database=" & SecondPasswordBox.Text & "; User Id=" & ThirdPasswordBox.Text & "; Password=" & FourthPasswordBox.Text & ";"
            DataAccess.ControlTypeName &= baglanti_metni_sonu
            baglanti.ConnectionString = DataAccess.ControlTypeName

            ' A bad connection string or a failed open throws, and both are reported by the single
            ' Catch.
            baglanti.Open()
            GridHelper.ShowErrorAlert(TranslationModule.Translate("Bağlantı başarıyla oluşturuldu."), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(TranslationModule.Translate("Bağlantı kurulamadi"), 10000)
        Finally
            ' Runs after success or failure. Close on a connection that never opened does nothing,
            ' and Dispose frees the object in both cases.
            baglanti.Close()
            baglanti.Dispose()
        End Try
    End Sub

    Private Sub SubmitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubmitButton.Click
        AyarlariKaydet()
    End Sub

    Private Sub SettingsForm9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Alt+Shift+F11 sets all four masks together, choosing by the fourth box's current state.
        ' Example: the fourth is masked and the first was unmasked with its reveal button; one
        ' press unmasks all four, and a second press masks all four.
        If e.KeyCode = Keys.F11 And e.Alt And e.Shift Then
            If Me.FourthPasswordBox.Properties.PasswordChar = "*" Then
                Me.FourthPasswordBox.Properties.PasswordChar = Nothing
                Me.ThirdPasswordBox.Properties.PasswordChar = Nothing
                Me.FirstPasswordBox.Properties.PasswordChar = Nothing
                Me.SecondPasswordBox.Properties.PasswordChar = Nothing
            Else
                Me.FourthPasswordBox.Properties.PasswordChar = "*"
                Me.FirstPasswordBox.Properties.PasswordChar = "*"
                Me.ThirdPasswordBox.Properties.PasswordChar = "*"
                Me.SecondPasswordBox.Properties.PasswordChar = "*"
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            ' F10 only replaces the first box's text with the ftpTestSunucu constant; nothing is
            ' saved until Submit.
            Me.FirstPasswordBox.Text = ftpTestSunucu

        End If
    End Sub

    ''' <summary>
    ''' Fills the boxes from stored procedure epkayit_getir_prs, which is keyed by the registration
    ''' id read from setting epKay. The procedure runs only if the active connection test passes and
    ''' the ttysecurity flag is non-zero; otherwise it shows a message and returns. The boxes are
    ''' only filled here, so Submit is still needed to store them.
    ''' </summary>
    Private Sub ChangePasswordButton_Click(sender As Object, e As EventArgs) Handles ChangePasswordButton.Click
        Try
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag(ttysecurity) = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Kayıt kontrolü yapılamadı."), TranslationModule.Translate("Sözleşme Bilgisi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Veritabanı bağlantısı bulunamadı."), TranslationModule.Translate("Sözleşme Bilgisi"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
            Dim kayitKomut As SqlCommand
            Dim kimlikStr, hataStr As String
            Dim hashGonder As String = LicenseManager.ReadMachineKey()
            Dim kullaniciAnahtari As String = LicenseManager.ReadUserKey()
            ' The stored id is AES-decrypted with the machine key as pass phrase and the user key
            ' as the second argument. An empty stored value skips decryption and ends in the
            ' empty-id message.
            kimlikStr = DataAccess2.ExecuteStringQuery("epKay", MainMenuHelper.DatabaseName, "", True)
            If kimlikStr.Length > 0 Then
                kimlikStr = AesCrypto.Decrypt(kimlikStr, hashGonder, kullaniciAnahtari, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Kayıt anahtarı okunamadı."), TranslationModule.Translate("Sözleşme Bilgisi"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                kimlikStr = String.Empty
            End If
            If kimlikStr.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Kayıt anahtarı okunamadı."), TranslationModule.Translate("Sözleşme Bilgisi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' The command uses the shared DataAccess.CommandConnection, which is reopened first so
            ' ExecuteNonQuery has an open connection.
            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            kayitKomut = New SqlCommand("epkayit_getir_prs", DataAccess.CommandConnection)
            kayitKomut.CommandType = CommandType.StoredProcedure
            ' A size of 7 means at most seven characters of the decrypted id are sent to the
            ' procedure.
            kayitKomut.Parameters.Add("@kimlikNumarasi", SqlDbType.VarChar, 7)
            kayitKomut.Parameters("@kimlikNumarasi").Value = kimlikStr
            kayitKomut.Parameters.Add("@alici", SqlDbType.VarChar, 50)
            kayitKomut.Parameters("@alici").Direction = ParameterDirection.Output
            kayitKomut.Parameters.Add("@sunucu", SqlDbType.VarChar, 50)
            kayitKomut.Parameters("@sunucu").Direction = ParameterDirection.Output
            kayitKomut.Parameters.Add("@sifre", SqlDbType.VarChar, 50)
            kayitKomut.Parameters("@sifre").Direction = ParameterDirection.Output
            kayitKomut.Parameters.Add("@port", SqlDbType.VarChar, 50)
            kayitKomut.Parameters("@port").Direction = ParameterDirection.Output
            ' Size -1 makes @hata a varchar(max) output, so the procedure's error text is not cut
            ' to 50 characters like the other outputs.
            kayitKomut.Parameters.Add("@hata", SqlDbType.VarChar, -1)
            kayitKomut.Parameters("@hata").Direction = ParameterDirection.Output
            hataStr = String.Empty
            kayitKomut.ExecuteNonQuery()

            ' Each output maps to a box in order: @alici to the first, @sunucu to the second,
            ' @sifre to the third, @port to the fourth. A DBNull output leaves that box as it was.
            If kayitKomut.Parameters("@alici").Value IsNot DBNull.Value Then FirstPasswordBox.Text = CStr(kayitKomut.Parameters("@alici").Value)
            If kayitKomut.Parameters("@sunucu").Value IsNot DBNull.Value Then SecondPasswordBox.Text = CStr(kayitKomut.Parameters("@sunucu").Value)
            If kayitKomut.Parameters("@sifre").Value IsNot DBNull.Value Then ThirdPasswordBox.Text = CStr(kayitKomut.Parameters("@sifre").Value)
            If kayitKomut.Parameters("@port").Value IsNot DBNull.Value Then FourthPasswordBox.Text = CStr(kayitKomut.Parameters("@port").Value)
            If kayitKomut.Parameters("@hata").Value IsNot DBNull.Value Then hataStr = CStr(kayitKomut.Parameters("@hata").Value)
            ' A non-empty @hata is shown after the boxes were already filled, so the values the
            ' procedure did return stay in the boxes.
            If hataStr.Length > 0 Then
                XtraMessageBox.Show(hataStr, TranslationModule.Translate("Sözleşme Bilgisi"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
        Catch ex As System.Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Sözleşme Bilgisi"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub RevealThirdButton_Click(sender As Object, e As EventArgs) Handles RevealThirdButton.Click
        AppHelper.TogglePasswordMask(ThirdPasswordBox)
    End Sub

    Private Sub RevealFourthButton_Click(sender As Object, e As EventArgs) Handles RevealFourthButton.Click
        AppHelper.TogglePasswordMask(FourthPasswordBox)
    End Sub

    Public Function CheckCredentials() As Object

        Try

            Dim epostaKayit As SqlCommand
            If DataAccess.TestActiveConnection(False) = True Then
                If DataAccess.ExecuteScalarFlag(ttysecurity) = 0 Then
                    Return False
                End If
            Else
                Return False
            End If
            Dim temizkGonder As String

            Dim gonderenDurum As Boolean
            Dim hashGonder As String = LicenseManager.ReadMachineKey()
            Dim belKufiri As String = LicenseManager.ReadUserKey()

            temizkGonder = DataAccess2.ExecuteStringQuery("epKay", MainMenuHelper.DatabaseName, "", True)
            If temizkGonder.Length > 0 Then
                temizkGonder = AesCrypto.Decrypt(temizkGonder, hashGonder, belKufiri, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
            Else
                temizkGonder = String.Empty
            End If
            If temizkGonder.Length = 0 Then Return False


            DataAccess.ReopenConnection(DataAccess.CommandConnection)
            epostaKayit = New SqlCommand("epkayit_kontrol_prs", DataAccess.CommandConnection)
            epostaKayit.CommandType = CommandType.StoredProcedure
            epostaKayit.Parameters.Add("@kimlikNumarasi", SqlDbType.VarChar, 7)
            epostaKayit.Parameters("@kimlikNumarasi").Value = temizkGonder
            epostaKayit.Parameters.Add("@gonderen", SqlDbType.Bit)
            epostaKayit.Parameters("@gonderen").Direction = ParameterDirection.Output
            epostaKayit.Parameters.Add("@alici", SqlDbType.VarChar, 50)
            epostaKayit.Parameters("@alici").Direction = ParameterDirection.Output
            epostaKayit.Parameters.Add("@sunucu", SqlDbType.VarChar, 50)
            epostaKayit.Parameters("@sunucu").Direction = ParameterDirection.Output
            epostaKayit.Parameters.Add("@sifre", SqlDbType.VarChar, 50)
            epostaKayit.Parameters("@sifre").Direction = ParameterDirection.Output
            epostaKayit.Parameters.Add("@port", SqlDbType.VarChar, 50)
            epostaKayit.Parameters("@port").Direction = ParameterDirection.Output
            epostaKayit.Parameters.Add("@hata", SqlDbType.VarChar, -1)
            epostaKayit.Parameters("@hata").Direction = ParameterDirection.Output
            Dim alici, sunucuS, sifreS, portS As String

            alici = String.Empty
            sunucuS = String.Empty
            sifreS = String.Empty
            portS = String.Empty
            gonderenDurum = False
            epostaKayit.ExecuteNonQuery()

            ' @gonderen decides everything after this point. A NULL value keeps gonderenDurum
            ' False, and the method then returns False without saving.
            If epostaKayit.Parameters("@gonderen").Value IsNot DBNull.Value Then gonderenDurum = CBool(epostaKayit.Parameters("@gonderen").Value)
            If epostaKayit.Parameters("@alici").Value IsNot DBNull.Value Then alici = CStr(epostaKayit.Parameters("@alici").Value)
            If epostaKayit.Parameters("@sunucu").Value IsNot DBNull.Value Then sunucuS = CStr(epostaKayit.Parameters("@sunucu").Value)
            If epostaKayit.Parameters("@sifre").Value IsNot DBNull.Value Then sifreS = CStr(epostaKayit.Parameters("@sifre").Value)
            If epostaKayit.Parameters("@port").Value IsNot DBNull.Value Then portS = CStr(epostaKayit.Parameters("@port").Value)
            If epostaKayit.Parameters("@hata").Value IsNot DBNull.Value Then
                Dim hataStr As String = CStr(epostaKayit.Parameters("@hata").Value)
            End If
            If gonderenDurum = False Then Return False

            Dim gondermek_icin As List(Of String) = New List(Of String)

            ' The mapping matches the box order used by ChangePasswordButton_Click and
            ' AyarlariKaydet (@alici to FtpSunucu, and so on). Unlike AyarlariKaydet, an empty
            ' output is skipped rather than sent, so it never overwrites the stored setting.
            If alici.Length > 0 Then
                alici = LicenseManager.EncryptText(alici, LicenseManager.CipherKey)
                gondermek_icin.Add("FtpSunucu" & ": " & alici & Aciklama_ayrac)
            End If
            If sunucuS.Length > 0 Then
                sunucuS = LicenseManager.EncryptText(sunucuS, LicenseManager.CipherKey)
                gondermek_icin.Add("FtpKullanici" & ": " & sunucuS & Aciklama_ayrac)
            End If
            If sifreS.Length > 0 Then
                sifreS = LicenseManager.EncryptText(sifreS, LicenseManager.CipherKey)
                gondermek_icin.Add("FtpSifre" & ": " & sifreS & Aciklama_ayrac)
            End If
            If portS.Length > 0 Then
                portS = LicenseManager.EncryptText(portS, LicenseManager.CipherKey)
                gondermek_icin.Add("FtpPort" & ": " & portS & Aciklama_ayrac)
            End If
            ' Uses AppHost.AppHost.AppHost() as the owner instead of this form, with the same
            ' remaining arguments as AyarlariKaydet.
            If DataAccess2.RunScriptsWithProgress(AppHost.AppHost.AppHost(), gondermek_icin, MainMenuHelper.DatabaseName, "", Nothing, 300, False) = True Then
                Return True
            Else
                Return False
            End If

        Catch ex As System.Exception
            ' The message is prefixed with ek_ayar_oku_yaz.cx, and False is returned so callers
            ' see a failure rather than an exception.
            GridHelper.ShowTimedAlert(ek_ayar_oku_yaz.cx & ex.Message.ToString, 10000)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The four reveal buttons each pass one box to AppHelper.TogglePasswordMask. This can leave
    ''' the boxes in mixed states, which Alt+Shift+F11 then resets all together.
    ''' </summary>
    Private Sub RevealFirstButton_Click(sender As Object, e As EventArgs) Handles RevealFirstButton.Click
        AppHelper.TogglePasswordMask(FirstPasswordBox)
    End Sub

    Private Sub RevealSecondButton_Click(sender As Object, e As EventArgs) Handles RevealSecondButton.Click
        AppHelper.TogglePasswordMask(SecondPasswordBox)
    End Sub
End Class
