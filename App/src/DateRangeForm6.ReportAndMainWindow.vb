Imports System.IO

Partial Public NotInheritable Class DateRangeForm6
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills a stored HTML template and opens a SnippetEditorForm owned by this form, attaching the
    ''' search and report files.
    ''' </summary>
    Private Sub ComposeAndShowReport(aa As Object, as1 As EventArgs)
        Try
            Dim doc As New List(Of String)
            ' A file is attached only if it exists and its size is above zero, so missing or empty
            ' files are skipped without notice.
            If File.Exists(SearchText.Text) Then If AppHelper.GetFileSizeBytes(SearchText.Text) > 0 Then doc.Add(SearchText.Text)
            If File.Exists(ReportText.Text) Then If AppHelper.GetFileSizeBytes(ReportText.Text) > 0 Then doc.Add(ReportText.Text)
            Dim mail As SnippetEditorForm
            Dim recipientAddress, subjectText, senderName As String
            ' The attachment string is built before the empty check below, so it is computed even
            ' when the method then exits.
            Dim attachmentPaths As String = MailHelper.JoinExistingFilePaths(doc)
            ' If neither file can be used, an error box is shown and no mail window opens.
            If doc.Count = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Dosya Bulunamadı.", "Dosya Bulunamadı", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Each setting falls back to an empty string when no value is stored.
            recipientAddress = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720607), String.Empty))
            subjectText = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720632), String.Empty))
            senderName = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720617), String.Empty))
            Me.HtmlText = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720653), String.Empty))
            ' Each Replace swaps one placeholder in turn, filling the current time, end date,
            ' start date and then a database scalar.
            Me.HtmlText = Me.HtmlText.Replace(CallerVerifier.GetString2(-1143720680), Format(Now, "dd.MM.yyyy HH:mm"))
            Me.HtmlText = Me.HtmlText.Replace(CallerVerifier.GetString2(-1143720213), Format(EndDate.DateTime, "dd.MM.yyyy"))
            Me.HtmlText = Me.HtmlText.Replace(CallerVerifier.GetString2(-1143720219), Format(StartDate.DateTime, "dd.MM.yyyy"))
            Me.HtmlText = Me.HtmlText.Replace(CallerVerifier.GetString2(-1143720207), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143703843)))
            mail = New SnippetEditorForm(recipientAddress, senderName, MailHelper.DefaultSenderAddress, True, Me.HtmlText, attachmentPaths, subjectText)
            ' As an owned form, the mail window is minimized and closed together with this form.
            Me.AddOwnedForm(mail)
            mail.Show()
        Catch ex As Exception
            ' Any failure in the settings reads, the query or form creation shows an alert for
            ' 10000 ms instead of propagating.
            GridHelper.ShowTimedAlert("İletişim gönderme sırasında bir hata gerçekleşti: " & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub ShowMainWindow(aa As Object, as1 As EventArgs)
        Try
            ' The form from AppHost is shown first, and then the search path is set on the form
            ' that ServiceRegistry returns; any exception is silently ignored.
            AppHost.GetTextReplaceForm().Show(Me)
            ServiceRegistry.GetTextReplaceForm().FilePathText.Text = SearchText.Text
        Catch
        End Try
    End Sub
End Class
