' Lets the user pick two different entries from two lookup editors, each filled from a file-based
' source, and then run one command built from both choices. Prüfung keeps RunButton enabled only
' while both lookups validate, and it runs on load and after every edit change. The click handler
' checks the choices again, composes the command into the shared DataAccess.BaseUrl, runs it and
' then refreshes the registered grid form if one exists.
Imports DevExpress.XtraEditors

Public NotInheritable Class SelectionDialog

    Private Sub SelectionDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' The Tag holds the source key that the next line passes to BindLookUpFromFile.
            FirstLookUp.Tag = CallerVerifier.GetString2(-1144267048)

            GridHelper.BindLookUpFromFile(FirstLookUp, FirstLookUp.Tag, "System", "Auswahlfenster", String.Empty, False, 12)

            ' The second lookup's key is a star prefix, then formatted label text, then a fetched
            ' suffix.
            SecondLookUp.Tag = "*" & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144266856), String.Empty, False) & CallerVerifier.GetString2(-1144266860)

            GridHelper.BindLookUpFromFile(SecondLookUp, SecondLookUp.Tag, "System", "Auswahlfenster", String.Empty, False, 12)

            Prüfung()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            ' This is in Finally, so the form is translated even when binding fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try


    End Sub

    Private Sub Prüfung()

        Try

            ' The non-short-circuit And runs both validations. If either one throws, the empty
            ' Catch leaves the button's current state unchanged.
            If GridHelper.ValidateLookUpEdit(FirstLookUp, String.Empty, False, False) And GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) = True Then
                RunButton.Enabled = True
            Else
                RunButton.Enabled = False
            End If

        Catch
        End Try

    End Sub


    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles RunButton.Click

        If GridHelper.ValidateLookUpEdit(FirstLookUp, String.Empty, False, False) = False Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144266941)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) = False Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144266984)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' This stops the same value being chosen in both lookups.
        If SecondLookUp.EditValue = FirstLookUp.EditValue Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144282925)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The button is disabled to block repeat clicks while the command runs. Finally turns it
        ' back on, even after the Exit Sub in Catch.
        RunButton.Enabled = False

        Try

            ' The SecondLookUp value goes in before the FirstLookUp value. The result is stored in
            ' shared state and then passed on directly.
            DataAccess.BaseUrl = CStr(CallerVerifier.GetString2(-1144283040) & SecondLookUp.EditValue & CallerVerifier.GetString2(-1144283088) & CallerVerifier.GetString2(-1144282642) & FirstLookUp.EditValue.ToString())

            DataAccess2.ExecuteNonQueryWithProgress(DataAccess.BaseUrl, String.Empty, 0, 30)

            ' The refresh happens only when a grid form is registered.
            If ServiceRegistry.GetDataGridForm12() IsNot Nothing Then
                ServiceRegistry.GetDataGridForm12().OnRefreshClick(Nothing, Nothing)
            End If

            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144271394)), 5000)


        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally

            RunButton.Enabled = True

        End Try


    End Sub

    ''' <summary>
    ''' Each change in either lookup recomputes whether RunButton is enabled.
    ''' </summary>
    Private Sub textEditReceiver_EditValueChanged(sender As Object, e As EventArgs) Handles FirstLookUp.EditValueChanged
        Prüfung()
    End Sub

    Private Sub textEditSender_EditValueChanged(sender As Object, e As EventArgs) Handles SecondLookUp.EditValueChanged
        Prüfung()
    End Sub


End Class
