' Fills a lookup from a file source named by its Tag and preselects RemoteSync.CurrentId, or a
' database scalar when that id is zero. Each selection change passes the id to
' RemoteSync.UpdateMenuCaption, then colours the status label red or blue by
' RemoteSync.IsDisabled. Browse opens and owns a new SettingsForm5 unless ActivateOwnedForm
' returns True.
Partial Public NotInheritable Class LookUpValueForm
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub LookUpValueForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Try
            ' The Tag must be set first, because its text is passed as the source to
            ' BindLookUpFromFile below.
            ValueLookUp.Tag = ";ofi;"


            GridHelper.BindLookUpFromFile(ValueLookUp, CStr(ValueLookUp.Tag), "id", "codename", String.Empty, False, 12)

            If RemoteSync.CurrentId = 0 Then
                ValueLookUp.EditValue = DataAccess2.ExecuteScalarInt("V_FIRMALAR")

            Else
                ValueLookUp.EditValue = RemoteSync.CurrentId
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' In Finally, so the form is translated even when binding or preselection throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try


    End Sub

    Private Sub ValueLookUp_EditValueChanged(sender As Object, e As EventArgs) Handles ValueLookUp.EditValueChanged

        Try
            RemoteSync.UpdateMenuCaption(CInt(ValueLookUp.EditValue))

            If RemoteSync.IsDisabled = True Then
                StatusLabel.Text = TranslationModule.Translate("Ödemesi Geçilen İşletme Firması")
                StatusLabel.ForeColor = Color.Red
            Else
                StatusLabel.Text = TranslationModule.Translate("Seçili İşletme Firması")
                StatusLabel.ForeColor = Color.Blue
            End If

        Catch ex As Exception

        End Try


    End Sub

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click

        If FormLauncher.ActivateOwnedForm(Me, "ofir") = False Then
            Dim settingsForm As New SettingsForm5(CallerVerifier.GetString2(-1143157052), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
            ' As an owned form it is minimized and closed together with this form.
            Me.AddOwnedForm(settingsForm)
            settingsForm.Show()
        End If
    End Sub



End Class
