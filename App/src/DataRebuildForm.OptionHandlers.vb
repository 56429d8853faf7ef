' Event handlers for the rebuild form's options: checkboxes enable or disable their dependent
' groups, filter and option changes refresh the date labels, and the preview handler builds a mail
' draft. The preview reads mail settings and an HTML template from DataAccess.SettingsKey, fills
' its placeholders from the date editors and a scalar query, keeps the result in the HtmlText
' member, and passes it with the summary file to a SnippetEditorForm.
Imports DevExpress.XtraEditors
Imports System.IO

Partial Public NotInheritable Class DataRebuildForm
    Inherits XtraForm

    ''' <summary>
    ''' Puts the path chosen in a save-file dialog into ExportPathEdit, passing the current text as
    ''' the dialog's starting value.
    ''' </summary>
    Private Sub UpdateTitle(sender As Object, e As EventArgs)
        ExportPathEdit.Text = AppHelper.BrowseForSaveFile(CallerVerifier.GetString2(-1144010948), ExportPathEdit.Text)
    End Sub
    ''' <summary>
    ''' The details panel and the dates group follow the details checkbox together.
    ''' </summary>
    Private Sub ApplyDateRangeState(sender As Object, e As EventArgs) Handles IncludeDetailsCheck.CheckedChanged
        DetailsPanel.Enabled = IncludeDetailsCheck.Checked
        DatesGroup.Enabled = IncludeDetailsCheck.Checked
    End Sub
    ''' <summary>
    ''' The totals and status groups both follow the totals checkbox.
    ''' </summary>
    Private Sub ApplyFilterState(sender As Object, e As EventArgs) Handles IncludeTotalsCheck.CheckedChanged
        TotalsGroup.Enabled = IncludeTotalsCheck.Checked
        StatusGroup.Enabled = IncludeTotalsCheck.Checked
    End Sub
    Private Sub OnFilterChangedHandler(sender As Object, e As EventArgs)
        UpdateDateLabels()
    End Sub
    Private Sub OnOptionChangedHandler(sender As Object, e As EventArgs)
        UpdateDateLabels()
    End Sub
    Private Sub OpenPreview(sender As Object, e As EventArgs)
        Try
            Dim paths As New List(Of String)
            ' Only an existing, non-empty summary file is attached; a missing or zero-byte file
            ' leaves the list empty.
            If File.Exists(SummaryTextEdit.Text) AndAlso AppHelper.GetFileSizeBytes(SummaryTextEdit.Text) > 0 Then
                paths.Add(SummaryTextEdit.Text)
            End If
            Dim attachments As String = MailHelper.JoinExistingFilePaths(paths)
            ' This shows an error but does not return, so the draft still opens with no
            ' attachment.
            If paths.Count = 0 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143720472), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Missing settings fall back to empty strings, so the editor opens with blank fields.
            Dim recipients As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720607), String.Empty)
            Dim copyRecipients As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720632), String.Empty)
            Dim subject As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720617), String.Empty)
            HtmlText = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720653), String.Empty)
            ' Each Replace works on the previous result; the start and end dates share one format
            ' string.
            HtmlText = HtmlText.Replace(CallerVerifier.GetString2(-1143720680), Format(Now, CallerVerifier.GetString2(-1144460732)))
            HtmlText = HtmlText.Replace(CallerVerifier.GetString2(-1143720213), Format(EndDateEdit.DateTime, CallerVerifier.GetString2(-1144116678)))
            HtmlText = HtmlText.Replace(CallerVerifier.GetString2(-1143720219), Format(StartDateEdit.DateTime, CallerVerifier.GetString2(-1144116678)))
            HtmlText = HtmlText.Replace(CallerVerifier.GetString2(-1143720207), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143703843)))
            Dim frm As SnippetEditorForm = New SnippetEditorForm(recipients, subject, MailHelper.DefaultSenderAddress, True, HtmlText, attachments, copyRecipients)
            ' The editor is owned and non-modal, so it stays above this form and the handler
            ' returns right after Show.
            AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            ' Any failure while reading settings or building the draft ends here as a timed alert
            ' with the exception message.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143578423) + ex.Message.ToString, 10000)
        End Try
    End Sub
End Class
