' Runs the license activation dialog: on load it decrypts the stored license id with the machine
' and user keys, then checks the database connection and a license flag to decide which buttons to
' enable. Verify compares the typed key against the stored key and, when LicenseManager accepts
' it, deletes the matching parameter rows and shuts the application down. Save looks up the act
' row for the stored id and runs the same removal with activation, which also calls the
' addnewkeylic stored procedure. The Load handler must run first, because it fills the key fields
' that every encrypt and decrypt call here uses.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Public NotInheritable Class ActivationForm
	Inherits DevExpress.XtraEditors.XtraForm

	''' <summary>
	''' Becomes True only after a successful removal in QuitarLicencia. In boot mode, FormClosed
	''' reads it to decide whether closing the form ends the application.
	''' </summary>
	Private permitado As Boolean = False
	Private boot As Boolean

	''' <summary>
	''' Filled once in the Load handler from LicenseManager and passed to every AesCrypto call, so
	''' values are encrypted and decrypted with the same pair.
	''' </summary>
	Dim machineKey, userKey As String

	''' <summary>
	''' Holds the decrypted IDLIC value, or an empty string when none is stored. QuitarLicencia uses
	''' the empty case to also delete the id row, and Save uses it as the act lookup value.
	''' </summary>
	Dim activacion As String

	Public Sub New(Optional boot As Boolean = False)
		InitializeComponent()
		Me.boot = boot
	End Sub

	Private Sub ActivationForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
		' In boot mode, closing without a completed removal shuts the application down. A failure
		' inside the check does the same.
		Try
			If Me.boot Then
				If Not permitado Then
					AppHelper.ShutdownApplication()
				End If
			End If
		Catch ex As Exception
			AppHelper.ShutdownApplication()
		End Try
	End Sub

	Private Sub ActivationForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Try
			machineKey = LicenseManager.ReadMachineKey()
			userKey = LicenseManager.ReadUserKey()
			Dim idlicencia As String = DataAccess2.ExecuteStringQuery("IDLIC", MainMenuHelper.DatabaseName, "errortransacciondatos", True)
			' A stored id locks TextId and moves focus to the key box. With no id, Save stays
			' disabled because it depends on activacion.
			If idlicencia.Length > 0 Then
				idlicencia = AesCrypto.Decrypt(idlicencia, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
				activacion = idlicencia
				Me.TextId.Text = idlicencia
				Me.TextId.Enabled = False
				Me.TextKey.Select()
			Else

				activacion = String.Empty
				Me.ButtonSave.Enabled = False
				Me.TextId.Select()
			End If

			' Either branch can disable Save: a zero zzanli flag on a live connection, or no
			' active connection at all. Verify starts disabled in every case until VerificarBoton
			' sees both inputs complete.
			If DataAccess.TestActiveConnection(False) = True Then
				If DataAccess.ExecuteScalarFlag("zzanli") = 0 Then
					XtraMessageBox.Show(TranslationModule.Translate("errorlicenciainvalidosnolog"), TranslationModule.Translate("settitlemessagebox"), MessageBoxButtons.OK, MessageBoxIcon.Error)
					ButtonSave.Enabled = False
				End If
			Else
				ButtonSave.Enabled = False
				XtraMessageBox.Show(TranslationModule.Translate("errorsecuestralicencia"), TranslationModule.Translate("settitlemessagebox"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			End If
			ButtonVerify.Enabled = False

		Catch ex As Exception
			GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
		Finally
			TranslationModule.TranslateForm(Me, Nothing, Nothing)

		End Try

	End Sub

	Private Sub RjButton1_Click(sender As Object, e As EventArgs) Handles ButtonVerify.Click
		Try

			Me.PictureStatus.Visible = True
			Dim idAuth As String = DataAccess2.ExecuteStringQuery("IDLIC", MainMenuHelper.DatabaseName, "errortransacciondatos", True)
			Dim titleAuth As String = DataAccess2.ExecuteStringQuery("CLAVE", MainMenuHelper.DatabaseName, "errortransacciondatos", True)
			' A stored id takes priority over the typed one. The typed id is used only if it has 7
			' characters after removing mask characters, for example "12345-67" becomes "1234567".
			' Otherwise only a message is shown and execution continues.
			If idAuth.Length > 0 Then
				idAuth = AesCrypto.Decrypt(idAuth, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
			Else
				If Me.TextId.Text.Replace("_", String.Empty).ToString().Replace("-", String.Empty).Length = 7 Then
					idAuth = Me.TextId.Text.Replace("_", String.Empty).ToString().Replace("-", String.Empty)
				Else
					XtraMessageBox.Show(TranslationModule.Translate("errorlicencia"), TranslationModule.Translate("settitlemessagebox"), MessageBoxButtons.OK, MessageBoxIcon.Information)
				End If
			End If

			If titleAuth.Length > 0 Then
				titleAuth = AesCrypto.Decrypt(titleAuth, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
			End If

			' The raw key text, mask characters included, is what gets compared and validated.
			Dim title As String = Me.TextKey.Text

			QuitarLicencia(titleAuth, title, idAuth, False)

		Catch ex As Exception
			XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("settitlemessagebox"), MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Sub RjButton2_Click(sender As Object, e As EventArgs) Handles btnDesconectar.Click
		AppHelper.ShutdownApplication()
	End Sub

	Private Sub idAuth_TextChanged(sender As Object, e As EventArgs) Handles TextKey.TextChanged
		VerificarBoton()
	End Sub

	Private Sub VerificarBoton()
		' The mask's "_" and "-" characters are stripped before counting. For example,
		' "ABCDE-FGHIJ-KLMNO-PQRST" gives 20 characters, which together with a 7-character id
		' enables Verify.
		If Me.TextKey.Text.Replace("_", String.Empty).ToString().Replace("-", String.Empty).Length = 20 And Me.TextId.Text.Replace("_", String.Empty).ToString().Replace("-", String.Empty).Length = 7 Then
			Me.ButtonVerify.Enabled = True
		Else
			Me.ButtonVerify.Enabled = False
		End If
	End Sub

	Private Sub title_passw_TextChanged(sender As Object, e As EventArgs) Handles TextId.TextChanged
		VerificarBoton()
	End Sub

	Private Sub QuitarLicencia(ByVal clave As String, ByVal codigo As String, ByVal idAuth As String, ByVal activar As Boolean)
		Try
			' A typed key equal to the stored key is rejected before LicenseManager is consulted.
			If clave = codigo Then
				XtraMessageBox.Show(TranslationModule.Translate("errorlicenciainvalida"), TranslationModule.Translate("settitlemessagebox"), MessageBoxButtons.OK, MessageBoxIcon.Information)
				Me.ButtonVerify.Enabled = False
			Else
				If LicenseManager.ValidateLicenseKey(codigo, idAuth, False) Then
					Me.PictureStatus.Image = ImageResources.GetBitmap1113()
					Dim ticketsinfo As New List(Of String)
					' Rows are matched by the encrypted form of the value, so the same machine and
					' user keys must be in use as when the row was written.
					Dim keylic1 = AesCrypto.Encrypt(codigo, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
					ticketsinfo.Add("DELETE FROM parameterssm where Name = '" & keylic1 & "'")
					If activacion = String.Empty Then

						Dim keylicID = AesCrypto.Encrypt(idAuth, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
						ticketsinfo.Add("DELETE FROM parameterssm where Name = '" & keylicID & "'")
					End If
					' Both deletes run as one script batch with a 300 timeout. Adding the new
					' license, the confirmation, and the shutdown happen only if the batch
					' succeeds.
					If DataAccess2.RunScriptsWithProgress(Me, ticketsinfo, MainMenuHelper.DatabaseName, "errortransacciondatos", Nothing, 300, False) Then
						If activar Then
							' The arguments shift position: clave goes to @clave, codigo to
							' @idkey, and idAuth to @pass, which is sized for the 7-character id.
							AgregarLicencia(clave, codigo, idAuth)
						End If

						XtraMessageBox.Show(TranslationModule.Translate("infolicremovida") + Environment.NewLine + TranslationModule.Translate("infolicinact") + Environment.NewLine + TranslationModule.Translate("infolicnota") + Environment.NewLine + TranslationModule.Translate("strpasswverif") + idAuth + Environment.NewLine + TranslationModule.Translate("strlicverif") + codigo + Environment.NewLine + TranslationModule.Translate("infoliccierre"), TranslationModule.Translate("settitlemessagebox"), MessageBoxButtons.OK, MessageBoxIcon.Information)
						permitado = True
						Me.ButtonVerify.Enabled = False
						Me.TextKey.Enabled = False
						AppHelper.ShutdownApplication()
					End If

				Else

					Me.PictureStatus.Image = ImageResources.GetBitmap0142()
					permitado = False
					XtraMessageBox.Show(TranslationModule.Translate("errorlicenciaverificaclave"), TranslationModule.Translate("settitlemessagebox"), MessageBoxButtons.OK, MessageBoxIcon.Error)
				End If

			End If
		Catch ex As Exception
			XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("settitlemessagebox"), MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Function AgregarLicencia(ByVal strClave As String, ByVal idAuth As String, ByVal password As String) As Integer
		Try
			' The shared CommandConnection is reopened before use. Any exception from the
			' procedure call is caught here, so QuitarLicencia continues with its message and
			' shutdown, and the Integer result is never read.
			DataAccess.ReopenConnection(DataAccess.CommandConnection)
			Dim sqlcomando As SqlCommand = New SqlCommand("addnewkeylic", DataAccess.CommandConnection)
			sqlcomando.CommandType = CommandType.StoredProcedure
			sqlcomando.Parameters.Add("@clave", System.Data.SqlDbType.VarChar, 25)
			sqlcomando.Parameters.Item("@clave").Value = strClave
			sqlcomando.Parameters.Add("@idkey", System.Data.SqlDbType.VarChar, 25)
			sqlcomando.Parameters.Item("@idkey").Value = idAuth

			sqlcomando.Parameters.Add("@pass", System.Data.SqlDbType.VarChar, 7)
			sqlcomando.Parameters.Item("@pass").Value = password

			sqlcomando.ExecuteNonQuery()
		Catch ex As Exception

		End Try
	End Function

	Private Sub RjButton1_Click_1(sender As Object, e As EventArgs) Handles ButtonSave.Click
		Try
			Dim clave As String = DataAccess2.ExecuteStringQuery("CLAVE", MainMenuHelper.DatabaseName, "errortransacciondatos", True)
			' When a CLAVE parameter exists, it is decrypted and compared to the act row's key,
			' and an equal key stops with a message. Without CLAVE, the act key goes to
			' QuitarLicencia with an empty stored key. Both branches require an act row matching
			' activacion.
			If clave.Length > 0 Then
				Dim strkeylic = DataAccess.ExecuteScalarString("SELECT clave from act where clave='" & activacion.Replace("'", "''") & "'")
				If strkeylic.Length = 0 Then
					XtraMessageBox.Show(TranslationModule.Translate("errorlicenciaverifica"), TranslationModule.Translate("settitlemessagebox"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
				Else
					clave = AesCrypto.Decrypt(clave, machineKey, userKey, AesCrypto.DefaultSalt, AesCrypto.DefaultIterationCount, AesCrypto.DefaultInitVector, AesCrypto.DefaultKeySize)
					If clave = strkeylic Then
						XtraMessageBox.Show(TranslationModule.Translate("errorlicencialicenciar"), TranslationModule.Translate("settitlemessagebox"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
					Else
						QuitarLicencia(clave, strkeylic, activacion, True)
					End If

				End If
			Else
				Dim strkeylic = DataAccess.ExecuteScalarString("SELECT clave from act where clave='" & activacion.Replace("'", "''") & "'")
				If strkeylic.Length = 0 Then
					XtraMessageBox.Show(TranslationModule.Translate("errorlicenciaverifica"), TranslationModule.Translate("settitlemessagebox"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
				Else
					QuitarLicencia(clave, strkeylic, activacion, True)
				End If

			End If

		Catch ex As Exception
			XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("settitlemessagebox"), MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try

	End Sub

	Private Sub ActivationForm_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
		Try
			If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
				' Alt+Shift+F10 asks for confirmation with No as the default button. Answering Yes
				' clears the keylic and act tables, the IDLIC and CLAVE parameters, and the row
				' whose macaddress matches the encrypted KEYCAMPLIC text.
				Dim restldr As Windows.Forms.DialogResult = XtraMessageBox.Show(TranslationModule.Translate("bdeliminarmsg"), TranslationModule.Translate("categoryMessage"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, (MessageBoxDefaultButton.Button2))
				If restldr = Windows.Forms.DialogResult.Yes Then
					Dim tickets As New List(Of String)

					tickets.Add("DELETE FROM keylic")
					tickets.Add("DELETE FROM act")
					tickets.Add("DELETE FROM parameterssm where Name='IDLIC'")
					tickets.Add("DELETE FROM parameterssm where Name='CLAVE'")
					tickets.Add("DELETE FROM parameterssm where macaddress='" & LicenseManager.EncryptText("KEYCAMPLIC", LicenseManager.CipherKey) & "'")

					If DataAccess2.RunScriptsWithProgress(Me, tickets, MainMenuHelper.DatabaseName, "errortransacciondatos", Nothing, 300, False) Then XtraMessageBox.Show(TranslationModule.Translate("infodatosrestablecidosdatos"), TranslationModule.Translate("settitlemessagebox"), MessageBoxButtons.OK, MessageBoxIcon.Information)

				End If

			ElseIf e.KeyCode = Keys.K And e.Alt And e.Shift Then
				' Alt+Shift+K opens RegistrationForm without blocking, owned by this form.
				Dim ml As New RegistrationForm(False)
				Me.AddOwnedForm(ml)
				ml.Show()
			End If
		Catch ex As Exception
			XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate("settitlemessagebox"), MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub
End Class
