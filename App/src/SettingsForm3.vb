' A settings dialog that loads three values from the Setting rows whose Ayar_Kodu lies between 100
' and 999 into two checkboxes and a text box, and writes them back on save. Loading runs two
' access checks, each of which shows an error and closes the form, then fills the controls from
' the first row. Both handlers report exceptions in a ten-second timed alert.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class SettingsForm3

    ''' <summary>
    ''' Closes the form without writing anything, so edits not saved through SaveButton are lost.
    ''' </summary>
    Private Sub btnCancel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseButton.ItemClick
        Me.Close()
    End Sub

    Private Sub btnAccessButtonEdit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveButton.ItemClick

        Try
            ' Each checkbox becomes the literal 'TRUE' or 'FALSE'. Every single quote in the text
            ' box is doubled so the value stays inside its quoted literal: O'Neil becomes O''Neil.
            ' The UPDATE writes to every row in the range, not only the row that was loaded.
            Dim strExpr As String = "UPDATE Setting SET " & _
                         "[_REMEMBER_GIRIS]=" & IIf(HiddenCheck.Checked, "'TRUE'", "'FALSE'") & "," & _
                         "[_CHECKIN_WITH_WINDOWS]=" & IIf(FirstCheck.Checked, "'TRUE'", "'FALSE'") & "," & _
                         "[_DEVELOPER_PASSWORD]='" & Replace(ValueEdit.Text, "'", "''") & "'" & " WHERE Ayar_Kodu BETWEEN 100 AND 999"

            Dim icerik As String = DataAccess.ConnectionString
            Dim sonuc As Integer = 0
            DataAccess.ExecuteNonQueryTransactionAt(strExpr, icerik, sonuc, 30)
            GridHelper.ShowWarningNotice(String.Empty)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub


    Private Sub SettingsForm3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Feature 205 must be allowed; otherwise an error box is shown and the form is closed.
            If MainMenuHelper.IsFeatureAllowed(205, "Kullanıcının Erişim Yetkisi Bulunmuyor!") = False Then
                XtraMessageBox.Show(TranslationModule.Translate("''") & CStr(205) & "'' İşlev numaralı işlemi yapmaya Erişim Yetkiniz Yoktur..." & vbCrLf & vbCrLf & " [" & AppHelper.AppInfo, TranslationModule.Translate("Yetkili Kimi Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' A fourth CodeChars element equal to the literal 'FALSE' also denies access, and any
            ' splash screen is closed before the message appears.
            If CStr(FormLauncher.CodeChars(3)) = "'FALSE'" Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Bu ekranı görüntülemeye izniniz yoktur.Bununla birlikte bir hata olması durumunda sistem yöneticinize başvurun..!"), TranslationModule.Translate("Yetkili Kimi Uyarı"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Only the first row in ascending Ayar_Kodu order fills the controls. The inner
            ' Finally closes the reader even if reading a column throws.
            Dim myDrSetting As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, "SELECT * FROM Setting WHERE Ayar_Kodu BETWEEN 100 AND 999 ORDER BY Ayar_Kodu ASC", True)
            Try
                If myDrSetting.HasRows Then
                    myDrSetting.Read()
                    HiddenCheck.Checked = myDrSetting.Item("_REMEMBER_GIRIS")
                    FirstCheck.Checked = myDrSetting.Item("_CHECKIN_WITH_WINDOWS")
                    ValueEdit.Text = myDrSetting.Item("_DEVELOPER_PASSWORD")
                End If
            Finally
                myDrSetting.Close()
            End Try
            myDrSetting = Nothing

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form is translated whether or not loading failed.
            TranslationModule.TranslateForm(Me, Me.BarManager, Nothing)
        End Try

    End Sub

End Class
