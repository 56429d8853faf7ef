Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Controls

Public NotInheritable Class CodeEntryForm

    ''' <summary>
    ''' Form per modificare le impostazioni di vendita di un dipendente.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

    End Sub

    Private Sub CodeEntryForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' Inizializziamo le impostazioni 
            LookUpEdit1.Tag = "degversale" & DataAccess.ExportFolderName & ""
            ' The Tag string built above is passed as the second argument of this binding call, so
            ' changing the Tag changes what the lookup is loaded from.
            GridHelper.BindLookUpFromFile(LookUpEdit1, CStr(LookUpEdit1.Tag), "select id as 'Codice',concat('Commissione liv.',id) as 'Commissione' from i_commissionliv order by id ;", "Commissione", String.Empty, False, 12)

            ' The lookup starts at level 0, so a click without choosing another level takes the
            ' RecordsForm2 branch below.
            LookUpEdit1.EditValue = 0
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form is translated even when binding fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton1.Click
        'Aggiornare le provvigioni con il livello scelto
        Try
            ' When validation fails, the user gets a message and the handler returns without
            ' opening any form.
            If Not GridHelper.ValidateLookUpEdit(LookUpEdit1, String.Empty, False, True) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Non hai inserito il nuovo livello che vuoi assegnare alle provvigioni del dipendente. " & vbCrLf & " Inserisci un livello."), TranslationModule.Translate("Attenzione"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Else
                ' Level 0 opens the RecordsForm2 list. Any other level opens RecordEditorForm18,
                ' which receives the chosen level both as text and as an integer.
                If LookUpEdit1.EditValue = 0 Then
                    Try
                        ' The wait form is closed in the Finally below, so it is dismissed even if
                        ' creating the child form throws.
                        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                        ' A new form is created only when ActivateOwnedForm returns False for this
                        ' name.
                        If Not FormLauncher.ActivateOwnedForm(Me, "Provvigione") Then
                            Dim xctr = New RecordsForm2("Provvigione", "select id as 'Codice',concat('Commissione liv.',id) as 'Commissione' from i_commissionliv order by id ;", String.Empty, "Aggiorna commissioni ordini A/D/V", True, True, True, Nothing)
                            ' Making it an owned form ties its minimize and close to this form.
                            Me.AddOwnedForm(xctr)
                            xctr.Show()

                        End If
                    Catch
                    Finally
                        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    End Try
                Else

                    If Not FormLauncher.ActivateOwnedForm(Me, "Commissione") Then
                        ' CInt requires the selected EditValue to be numeric; an error from it is
                        ' absorbed by the outer Catch.
                        Dim xctr = New RecordEditorForm18("Commissione", "select id as 'Codice',concat('Commissione liv.',id) as 'Commissione' from i_commissionliv order by id ;", TranslationModule.Translate("Aggiorna commissioni ordini A/D/V con livello ") & LookUpEdit1.Text, CStr(LookUpEdit1.EditValue), True, True, True, Nothing, CInt(LookUpEdit1.EditValue), LookUpEdit1.Text)
                        Me.AddOwnedForm(xctr)
                        xctr.Show()
                    End If

                End If
            End If
        Catch
        End Try
    End Sub
End Class
