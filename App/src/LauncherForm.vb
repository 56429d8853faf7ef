' A launcher form whose first button builds an ordered list of script entries and, after
' confirmation, hands it to DataAccess2.RunScriptsWithProgressAndSql. The other buttons each open
' one owned editor form, creating it only when FormLauncher.ActivateOwnedForm returns False for
' its key. Every editor gets the same leading arguments: "NonRichiesto" (the Quiz editor gets
' "TxtNumeroSessione" instead), an empty string, "Localizzazione" and three True flags. On load
' the form's own texts are passed through TranslationModule.TranslateForm.
Imports DevExpress.XtraEditors

Public NotInheritable Class LauncherForm
    Private Sub BTNCreateDatabase_Click(sender As Object, e As EventArgs) Handles BTNCreateDatabase.Click
        Try
            ' Only Yes continues; No, Cancel or closing the box leave the tables untouched, and
            ' the default button is the second one (No), so pressing Enter does not start the
            ' changes.
            Dim risposta As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("Confermi di voler apportare modifiche alle tabelle del DB Localizza ?"), TranslationModule.Translate("Avviso!"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If risposta = System.Windows.Forms.DialogResult.Yes Then
                Dim Lista_Log_Create As New List(Of String)
                ' The first entry is a header that always comes before the script names. It
                ' combines the session and database text with quotes escaped. IIf evaluates both
                ' DataAccess members, then picks BaseFolder when npass is checked and
                ' ConfigFileName otherwise.
                Lista_Log_Create.Add("P_Crea_Database_Localizza : " & AppHelper.EscapeQuotes(TxtNumeroSessione.Text) & "  Credenziale database : " & AppHelper.EscapeQuotes(TxtNuovoDatabase.Text) & " - Connessione credenziali MySql : " & IIf(npass.Checked, DataAccess.BaseFolder, DataAccess.ConfigFileName) & "")
                ' Each mode adds three C_/P_ pairs for its own areas in C-then-P order. Both
                ' branches end with the same two session entries, so the list always holds nine
                ' entries.
                If DataAccess.IsLocalMode Then
                    Lista_Log_Create.Add("C_Aziende_Linguaggio")
                    Lista_Log_Create.Add("P_Aziende_Linguaggio")
                    Lista_Log_Create.Add("C_Documenti_Elenco_Linguaggio")
                    Lista_Log_Create.Add("P_Documenti_Elenco_Linguaggio")
                    Lista_Log_Create.Add("C_Prodotti_Linguaggio")
                    Lista_Log_Create.Add("P_Prodotti_Linguaggio")
                    ' This entry uses EditValue rather than Text; if EditValue is Nothing,
                    ' ToString throws and the Catch below reports it as an alert.
                    Lista_Log_Create.Add("P_Sessione_Linguaggio : " & AppHelper.EscapeQuotes(TxtNumeroSessione.EditValue.ToString()) & "")
                    Lista_Log_Create.Add("P_Sessione_Database : " & AppHelper.EscapeQuotes(TxtNumeroSessione.EditValue.ToString()) & "")
                Else
                    Lista_Log_Create.Add("C_Contabilita_Linguaggio")
                    Lista_Log_Create.Add("P_Contabilita_Linguaggio")
                    Lista_Log_Create.Add("C_Bilancio_Linguaggio")
                    Lista_Log_Create.Add("P_Bilancio_Linguaggio")
                    Lista_Log_Create.Add("C_Spesometro_Linguaggio")
                    Lista_Log_Create.Add("P_Spesometro_Linguaggio")
                    Lista_Log_Create.Add("P_Sessione_Linguaggio : " & AppHelper.EscapeQuotes(TxtNumeroSessione.EditValue.ToString()) & "")
                    Lista_Log_Create.Add("P_Sessione_Database : " & AppHelper.EscapeQuotes(TxtNumeroSessione.EditValue.ToString()) & "")
                End If
                If Lista_Log_Create.Count > 0 Then
                    ' The list is passed in the order it was built, so the header stays first and
                    ' each C_ entry comes before its P_ partner.
                    Call DataAccess2.RunScriptsWithProgressAndSql(Me, Lista_Log_Create, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
                End If
            End If
        Catch ex As Exception
            ' Any exception raised while building the list or running the scripts ends up here and
            ' is shown to the user, not rethrown.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub btmodificanome_Click(sender As Object, e As EventArgs) Handles btmodificanome.Click
        ' The string is the key looked up among existing forms; a second click brings back the
        ' existing window instead of opening a duplicate. Most handlers use a key that differs
        ' from the class they create.
        If FormLauncher.ActivateOwnedForm(Me, "RecordGridForm40") = False Then
            Dim ModuloNomi As New RecordGridForm40("NonRichiesto", String.Empty, "Localizzazione", True, True, True, Nothing)
            ' Adding it as an owned form ties it to this launcher in WinForms, so it is minimized
            ' and closed together with the launcher.
            Me.AddOwnedForm(ModuloNomi)
            ModuloNomi.Show()
        End If
    End Sub
    Private Sub labmodifica_Click(sender As Object, e As EventArgs) Handles labmodifica.Click

        If FormLauncher.ActivateOwnedForm(Me, "Propertylist") = False Then
            Dim PropertylistForm As New RecordEditorForm10("NonRichiesto", String.Empty, "Localizzazione", True, True, True, Nothing)
            Me.AddOwnedForm(PropertylistForm)
            PropertylistForm.Show()
        End If

    End Sub
    Private Sub Aziende_Click(sender As Object, e As EventArgs) Handles Aziende.Click

        If FormLauncher.ActivateOwnedForm(Me, "Aziende") = False Then
            ' This constructor takes one more trailing Nothing than most of the other editors.
            Dim ModuloAziende As New EntryGridForm("NonRichiesto", String.Empty, "Localizzazione", True, True, True, Nothing, Nothing)
            Me.AddOwnedForm(ModuloAziende)
            ModuloAziende.Show()
        End If
    End Sub
    Private Sub Documenti_Click(sender As Object, e As EventArgs) Handles Documenti.Click

        If FormLauncher.ActivateOwnedForm(Me, "Documenti") = False Then
            Dim ModuloDocumenti As New RecordGridForm28("NonRichiesto", String.Empty, "Localizzazione", True, True, True, Nothing)
            Me.AddOwnedForm(ModuloDocumenti)
            ModuloDocumenti.Show()
        End If
    End Sub
    Private Sub Prodotti_Click(sender As Object, e As EventArgs) Handles Prodotti.Click

        If FormLauncher.ActivateOwnedForm(Me, "Prodotti") = False Then
            Dim ModuloProdotti As New LookupGridForm("NonRichiesto", String.Empty, "Localizzazione", True, True, True, Nothing)
            Me.AddOwnedForm(ModuloProdotti)
            ModuloProdotti.Show()
        End If
    End Sub
    Private Sub Contabilita_Click(sender As Object, e As EventArgs) Handles Contabilita.Click

        If FormLauncher.ActivateOwnedForm(Me, "Contabilita") = False Then
            Dim ModuloContabilita As New RecordGridForm18("NonRichiesto", String.Empty, "Localizzazione", True, True, True, Nothing, Nothing)
            Me.AddOwnedForm(ModuloContabilita)
            ModuloContabilita.Show()
        End If
    End Sub
    Private Sub Bilancio_Click(sender As Object, e As EventArgs) Handles Bilancio.Click

        If FormLauncher.ActivateOwnedForm(Me, "Bilancio") = False Then
            ' This editor takes an extra trailing 0 after Nothing.
            Dim ModuloBilancio As New RecordEditForm11("NonRichiesto", String.Empty, "Localizzazione", True, True, True, Nothing, 0)
            Me.AddOwnedForm(ModuloBilancio)
            ModuloBilancio.Show()
        End If
    End Sub
    Private Sub Spesometro_Click(sender As Object, e As EventArgs) Handles Spesometro.Click

        If FormLauncher.ActivateOwnedForm(Me, "Spesometro") = False Then
            Dim ModuloSpesometro As New RecordListForm19("NonRichiesto", String.Empty, "Localizzazione", True, True, True, Nothing)
            Me.AddOwnedForm(ModuloSpesometro)
            ModuloSpesometro.Show()
        End If
    End Sub
    Private Sub Quiz_Click(sender As Object, e As EventArgs) Handles Quiz.Click
        If FormLauncher.ActivateOwnedForm(Me, "Quiz") = False Then
            ' This is the only editor whose first argument is "TxtNumeroSessione" rather than
            ' "NonRichiesto".
            Dim ModuloQuiz As New RecordGridForm43("TxtNumeroSessione", String.Empty, "Localizzazione", True, True, True, Nothing)
            Me.AddOwnedForm(ModuloQuiz)
            ModuloQuiz.Show()
        End If
    End Sub
    Private Sub LauncherForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Translation runs once at load, so controls added after this point are not covered by
        ' this call.
        Call TranslationModule.TranslateForm(Me, Nothing, Nothing)
    End Sub

End Class
