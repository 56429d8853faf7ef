Imports DevExpress.XtraEditors
Imports Microsoft.Win32

Public NotInheritable Class RegistrySettingsForm

    Private Sub RegistrySettingsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Open the registry and retrieve the subkey that contains the value need.
            Dim key As RegistryKey = Registry.LocalMachine
            Dim strname As String
            ' On a 64-bit system the value lives under WOW6432Node in HKLM, and Save must open the
            ' same path.
            If Environment.Is64BitOperatingSystem Then
                ' The key is opened read-only here, so viewing the value needs only read access
                ' to HKLM.
                key = key.OpenSubKey("SOFTWARE\WOW6432Node\AlnoLinXP", False)
                strname = "RESTIME"
            Else
                key = key.OpenSubKey("SOFTWARE\AlnoLinXP", False)
                strname = "RESTIME"
            End If
            ' See if the key was successfully retrieved.
            If (key Is Nothing) Then
                GridHelper.ShowTimedAlert("Error".Translate + ": " + strname, 10000)
                ' Without the key there is nothing to write, so saving is disabled.
                SaveButton.Enabled = False
            Else
                ' Use the method in the instance returned by OpenSubKey to retrieve a value for the specified name.
                Try
                    ValueEdit.EditValue = key.GetValue("RESTIME", 0)
                Finally
                    key.Close()
                End Try
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            Dim key As RegistryKey = Registry.LocalMachine
            Dim strname As String
            If Environment.Is64BitOperatingSystem Then
                key = key.OpenSubKey("SOFTWARE\WOW6432Node\AlnoLinXP", True)
                strname = "RESTIME"
            Else
                key = key.OpenSubKey("SOFTWARE\AlnoLinXP", True)
                strname = "RESTIME"
            End If
            ' See if the key was successfully retrieved.
            If (key Is Nothing) Then
                GridHelper.ShowTimedAlert("Error".Translate + ": " + strname, 10000)
            Else
                ' EditValue must convert to a 32-bit integer; other text throws and is shown in
                ' the message box.
                Try
                    key.SetValue("RESTIME", ValueEdit.EditValue, RegistryValueKind.DWord)
                    GridHelper.ShowWarningNotice(String.Empty)
                Finally
                    key.Close()
                End Try
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, "Erreur".Translate, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
