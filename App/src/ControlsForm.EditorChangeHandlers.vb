' Handles editor changes on the form and builds a report mail. FormatFirstText and
' FormatSecondText fill TextEdit40 and SecondAttachmentEdit from a save-file browse, and
' OpenReport later reads those fields, with TextEdit10 and TextEdit24, as attachment paths. It
' then fills the shared HtmlText field from a stored template and opens a mail editor with it.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class ControlsForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents AvailablePalletsEdit As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SecondAttachmentEdit As DevExpress.XtraEditors.TextEdit

    Private Sub UpdatePalletCount(sender As Object, e As EventArgs) Handles AvailablePalletsEdit.EditValueChanged
        Try
            Dim bulunan As Int16
            If AvailablePalletsEdit.EditValue = String.Empty Then
                bulunan = 0
            Else
                ' The edit value is a comma-separated list of checked items, so "A, B, C" splits
                ' into 3 pieces and gives a count of 3.
                bulunan = CType(AvailablePalletsEdit.EditValue.ToString().Split(",").Length, Int16)
            End If
            ' Any failure skips this line, so the label keeps its previous count.
            LabelControl2.Text = $"{TranslationModule.Translate("Kullanılabilir Palet")} ({bulunan})"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FormatFirstText(sender As Object, e As EventArgs)
        TextEdit40.Text = AppHelper.BrowseForSaveFile("-", TextEdit40.Text)
    End Sub

    Private Sub FormatSecondText(sender As Object, e As EventArgs)
        SecondAttachmentEdit.Text = AppHelper.BrowseForSaveFile("-", SecondAttachmentEdit.Text)
    End Sub

    ''' <summary>
    ''' One checkbox enables or disables both groups together, so the two always share the same
    ''' state.
    ''' </summary>
    Private Sub SyncEnabledGroupOne(sender As Object, e As EventArgs) Handles CheckEdit51.CheckedChanged
        GroupControl52.Enabled = CheckEdit51.Checked
        GroupControl8.Enabled = CheckEdit51.Checked
    End Sub

    Private Sub SyncEnabledGroupTwo(sender As Object, e As EventArgs) Handles CheckEdit53.CheckedChanged
        GroupControl54.Enabled = CheckEdit53.Checked
        GroupControl35.Enabled = CheckEdit53.Checked
    End Sub

    Private Sub UpdateCharCount(sender As Object, e As EventArgs) Handles TextEdit44.TextChanged
        Label55.Text = TextEdit44.Text.Length.ToString()

    End Sub

    ''' <summary>
    ''' Re-running UpdateCaptions rebuilds every caption from the current dates and report key.
    ''' </summary>
    Private Sub HandleFirstChange(sender As Object, e As EventArgs)
        UpdateCaptions()

    End Sub

    Private Sub HandleSecondChange(sender As Object, e As EventArgs)
        UpdateCaptions()
    End Sub

    ''' <summary>
    ''' Keeps only paths that name an existing file larger than 0 bytes, checked in this order:
    ''' TextEdit10, TextEdit24, TextEdit40, SecondAttachmentEdit.
    ''' </summary>
    Private Sub OpenReport(sender As Object, e As EventArgs)
        Try
            Dim guncellemelst As New List(Of String)
            If IO.File.Exists(TextEdit10.Text) Then
                If AppHelper.GetFileSizeBytes(TextEdit10.Text) > 0 Then
                    guncellemelst.Add(TextEdit10.Text)
                End If
            End If
            If IO.File.Exists(TextEdit24.Text) Then
                If AppHelper.GetFileSizeBytes(TextEdit24.Text) > 0 Then
                    guncellemelst.Add(TextEdit24.Text)
                End If
            End If
            If IO.File.Exists(TextEdit40.Text) Then
                If AppHelper.GetFileSizeBytes(TextEdit40.Text) > 0 Then
                    guncellemelst.Add(TextEdit40.Text)
                End If
            End If
            If IO.File.Exists(SecondAttachmentEdit.Text) Then
                If AppHelper.GetFileSizeBytes(SecondAttachmentEdit.Text) > 0 Then
                    guncellemelst.Add(SecondAttachmentEdit.Text)
                End If
            End If
            Dim ekstr As String
            ekstr = MailHelper.JoinExistingFilePaths(guncellemelst)
            ' The message only informs. Execution continues, so the mail editor still opens, with
            ' no attachments.
            If guncellemelst.Count = 0 Then
                XtraMessageBox.Show("Mail gönderme için dosyalar oluşturulmamış.", "Bilgilendirme", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Dim txtS, txtK, txtIm As String
            txtS = DataAccess.SettingsKey.GetValue("transaractxtkonu", String.Empty)
            txtK = DataAccess.SettingsKey.GetValue("transaractxtkul", String.Empty)
            txtIm = DataAccess.SettingsKey.GetValue("transaractxtSignature", String.Empty)
            HtmlText = DataAccess.SettingsKey.GetValue("transaractxt", String.Empty)
            ' The placeholders become the current time, the start date from DateEdit7 and the end
            ' date from DateEdit6. Replace matches case exactly, so a placeholder written in
            ' different case stays in the text.
            HtmlText = HtmlText.Replace("{tarihsaat}", Format(Now, "dd.MM.yyyy HH:mm:ss"))
            HtmlText = HtmlText.Replace("{t0}", Format(DateEdit7.DateTime, "dd.MM.yyyy"))
            HtmlText = HtmlText.Replace("{t1}", Format(DateEdit6.DateTime, "dd.MM.yyyy"))
            HtmlText = HtmlText.Replace("{cari}", DataAccess2.ExecuteScalarString("cari_isim_unvan11"))

            Dim mal As New SnippetEditorForm(txtS, txtIm, MailHelper.DefaultSenderAddress, True, HtmlText, ekstr, txtK)

            ' Owning the mail form keeps it above this form. Show does not wait, so this method
            ' returns while the mail form stays open.
            AddOwnedForm(mal)
            mal.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Mesaj" + ex.Message.ToString(), 10000)
        End Try

    End Sub
End Class
