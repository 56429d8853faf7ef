' Event handlers for the date-range filter form. They count the items picked in the checked combo
' box, let the user browse for two attachment paths, and enable option editors from their
' checkboxes. They also count message characters and refresh captions. ShowComposeWindow gathers
' the attachment files, fills the stored HTML template with the current time, the chosen dates and
' a database value, and opens a non-modal compose window owned by this form.
Imports System.IO

Partial Public NotInheritable Class DateRangeFilterForm3
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub UpdateSelectedCount(sender As Object, e As EventArgs) Handles SelectionCheckedComboBoxEdit.EditValueChanged
        Try
            ' Int16 is enough for the comma-separated item count; a list of over 32767 items would
            ' overflow here, and the Catch below would swallow the error.
            Dim selectedCount As Int16

            ' Under late binding, an EditValue of Nothing also compares equal to String.Empty, so
            ' an untouched editor gives a count of 0.
            If SelectionCheckedComboBoxEdit.EditValue = String.Empty Then
                selectedCount = 0
            Else
                ' The count is the number of comma-separated parts, e.g. "a, b, c" gives 3; spaces
                ' after the commas do not matter.
                selectedCount = SelectionCheckedComboBoxEdit.EditValue.ToString.Split(","c).Length
            End If

            ' Any error while formatting or translating is swallowed, so the label keeps its
            ' previous text.
            SelectionCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144842721)), selectedCount)
        Catch
        End Try
    End Sub

    Private Sub NormalizeFirstPathText(sender As Object, e As EventArgs)
        ' Replaces the text with the chosen save-file path, starting the dialog from the current
        ' text.
        AttachmentPath3TextEdit.Text = AppHelper.BrowseForSaveFile(CallerVerifier.GetString2(-1144130682), AttachmentPath3TextEdit.Text)
    End Sub

    Private Sub NormalizeSecondPathText(sender As Object, e As EventArgs)
        AttachmentPath4TextEdit.Text = AppHelper.BrowseForSaveFile(CallerVerifier.GetString2(-1144130682), AttachmentPath4TextEdit.Text)
    End Sub

    Private Sub ApplyFirstCheckboxState(sender As Object, e As EventArgs) Handles FirstOptionCheckEdit.CheckedChanged
        ' Both dependent editors follow the checkbox, so unchecking it disables them together.
        FirstOptionEdit1.Enabled = FirstOptionCheckEdit.Checked
        FirstOptionEdit2.Enabled = FirstOptionCheckEdit.Checked
    End Sub

    Private Sub ApplySecondCheckboxState(sender As Object, e As EventArgs) Handles SecondOptionCheckEdit.CheckedChanged
        SecondOptionEdit1.Enabled = SecondOptionCheckEdit.Checked
        SecondOptionEdit2.Enabled = SecondOptionCheckEdit.Checked
    End Sub

    Private Sub UpdateCharacterCount(sender As Object, e As EventArgs) Handles MessageMemoEdit.TextChanged
        ' Counts every character in the memo, line-break characters included.
        CharacterCountLabel.Text = MessageMemoEdit.Text.Length.ToString
    End Sub

    Private Sub OnFirstInputChanged(sender As Object, e As EventArgs)
        ' Both input handlers share the same caption refresh.
        UpdateCaptions()
    End Sub

    Private Sub OnSecondInputChanged(sender As Object, e As EventArgs)
        UpdateCaptions()
    End Sub

    Private Sub ShowComposeWindow(sender As Object, e As EventArgs)
        Try
            ' Only paths that exist and hold at least one byte are kept, in the order of editors 1
            ' to 4.
            Dim attachmentPaths As New List(Of String)

            ' File.Exists returns False for an empty or malformed path instead of throwing.
            If File.Exists(AttachmentPath1TextEdit.Text) Then
                If AppHelper.GetFileSizeBytes(AttachmentPath1TextEdit.Text) > 0 Then
                    attachmentPaths.Add(AttachmentPath1TextEdit.Text)
                End If
            End If

            If File.Exists(AttachmentPath2TextEdit.Text) Then
                If AppHelper.GetFileSizeBytes(AttachmentPath2TextEdit.Text) > 0 Then
                    attachmentPaths.Add(AttachmentPath2TextEdit.Text)
                End If
            End If

            If File.Exists(AttachmentPath3TextEdit.Text) Then
                If AppHelper.GetFileSizeBytes(AttachmentPath3TextEdit.Text) > 0 Then
                    attachmentPaths.Add(AttachmentPath3TextEdit.Text)
                End If
            End If

            If File.Exists(AttachmentPath4TextEdit.Text) Then
                If AppHelper.GetFileSizeBytes(AttachmentPath4TextEdit.Text) > 0 Then
                    attachmentPaths.Add(AttachmentPath4TextEdit.Text)
                End If
            End If

            Dim attachmentList As String = MailHelper.JoinExistingFilePaths(attachmentPaths)

            ' With no usable attachment the message box is shown, and the method then goes on to
            ' open the compose window anyway.
            If attachmentPaths.Count = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143720472), CallerVerifier.GetString2(-1144101147), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            End If

            ' A missing setting yields an empty string rather than Nothing.
            Dim mailTo As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720607), String.Empty)
            Dim mailCc As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720632), String.Empty)
            Dim mailSubject As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720617), String.Empty)

            ' The template is stored in HtmlText, and each Replace below rewrites that same field
            ' in turn.
            Me.HtmlText = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143720653), String.Empty)
            Me.HtmlText = Me.HtmlText.Replace(CallerVerifier.GetString2(-1143720680), Format(Now, CallerVerifier.GetString2(-1144460732)))
            ' The start and end dates use the same format string.
            Me.HtmlText = Me.HtmlText.Replace(CallerVerifier.GetString2(-1143720213), Format(StartDateEdit.DateTime, CallerVerifier.GetString2(-1144116678)))
            Me.HtmlText = Me.HtmlText.Replace(CallerVerifier.GetString2(-1143720219), Format(EndDateEdit.DateTime, CallerVerifier.GetString2(-1144116678)))
            Me.HtmlText = Me.HtmlText.Replace(CallerVerifier.GetString2(-1143720207), DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143703843)))

            Dim composeForm As New SnippetEditorForm(mailTo, mailSubject, MailHelper.DefaultSenderAddress, True, Me.HtmlText, attachmentList, mailCc)
            ' Owning the compose window keeps it tied to this form. Show does not block, so the
            ' method returns at once.
            Me.AddOwnedForm(composeForm)
            composeForm.Show()
        Catch ex As Exception
            ' Any failure above ends as a timed alert with the exception message, and no compose
            ' window opens.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143578423) + ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
