''' <summary>
''' Shows a server response and a progressive number in a dialog, and appends the response to the
''' shared log buffer kept in MainMenuHelper. On load it fills the server name and license serial,
''' then looks up a value in the database using that serial and compares it with the secondary
''' serial to choose the status image. Closing the form or pressing OK ends the whole application,
''' and Alt+Shift+R opens a hidden form owned by this one. Translation of the form's texts runs
''' after loading, even when loading fails.
''' </summary>
Public NotInheritable Class InfoForm
    Public Sub New(ByVal pRisposta As String, ByVal pProgressivo As Integer)

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        ' Aggiungere le istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        VersionLabel.Text = CStr(pProgressivo) + CallerVerifier.GetString2(-1144118488) + TranslationModule.Translate(CallerVerifier.GetString2(-1144165518)) + CallerVerifier.GetString2(-1144118488) + LicenseManager.AllowedLevel.ToString()
        MessageMemo.Text = pRisposta
        ' The buffer is shared, so each new InfoForm adds its response plus a separator to
        ' whatever earlier instances wrote.
        MainMenuHelper.LogBuffer = MainMenuHelper.LogBuffer + pRisposta + CallerVerifier.GetString2(-1144108132)
    End Sub

#Region "PAINTING DISEGNO FORM"
#Region "Disabilitazione Cancellazione Form"
    Private Sub InfoForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' All three conditions must hold, so R alone or with one modifier does nothing; any
            ' exception while showing the form is swallowed.
            If e.KeyCode = Keys.R And e.Alt And e.Shift Then
                AppHost.AppHost.HiddenForm.Show(Me)
            End If
        Catch
        End Try
    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        AppHelper.ShutdownApplication()
    End Sub

    Private Sub InfoForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        AppHelper.ShutdownApplication()
    End Sub
#End Region

    Private Sub InfoForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            'metto nelle label i valori
            UserTextEdit.Text = FormLauncher.ServerName
            LoginTextEdit.Text = LicenseManager.ReadLicenseSerial()

            'gestione Animazione di CONNESSIONE TRASPARENTE in corso
            Dim StringaDellaPrecedenteCryptazione As String = LicenseManager.ReadSecondarySerial()
            ' Doubling single quotes lets a serial containing an apostrophe sit inside the SQL
            ' string literal, for example O'K becomes O''K.
            Dim MyHashAttuale As String = DataAccess.ExecuteScalarString(CallerVerifier.GetString2(-1144166618) + LoginTextEdit.Text.Replace("'", "''") + CallerVerifier.GetString2(-1144101318))
            StatusPicture.Visible = True
            ' A match between the stored value and the secondary serial selects the first image;
            ' any difference selects the second.
            If MyHashAttuale = StringaDellaPrecedenteCryptazione Then
                StatusPicture.Image = ImageResources.GetBitmap1143()
            Else
                StatusPicture.Image = ImageResources.GetBitmap233()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' Runs in Finally so the form is translated even when the lookup above throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
#End Region

End Class
