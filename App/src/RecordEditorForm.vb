' A form for entering a code, name and description, which it saves by running a one-statement
' script through DataAccess2. On load it may refuse to run, and otherwise it positions itself
' beside the file list form. A paste button fills the code field from a folder the user picks.
Imports DevExpress.XtraEditors

Public Class RecordEditorForm

    Private Sub RecordEditorForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' When either check holds, a message is shown and Close is called; the code below
            ' still runs within this handler.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(7) = "Elmevio" Then
                XtraMessageBox.Show(TranslationModule.Translate("VE4uDRk="), TranslationModule.Translate("QgISHBs="), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' A non-empty "shubakodu_magazaid" setting triggers a message built from its value,
            ' then closes the form.
            If DataAccess.SettingsKey.GetValue("shubakodu_magazaid", String.Empty) <> String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate("Rw05CDlBYQ................") & DataAccess.SettingsKey.GetValue("shubakodu_magazaid", String.Empty) & "................rA0FAhtTVlEGCBhSAh0VBVEaEClCGA==" & TranslationModule.Translate("...................BwsGEBs="), TranslationModule.Translate("QgISHBs="))
                Me.Close()
            End If

            ' Places this form flush against the right edge of the file list form, top-aligned;
            ' for example, a list at X=100 and 400 wide puts this form at X=500.
            Me.Location = New Point(ServiceRegistry.GetFileListForm().Location.X + ServiceRegistry.GetFileListForm().Size.Width, ServiceRegistry.GetFileListForm().Location.Y)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation of the form's captions runs whether or not loading failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            If CodeEdit.Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("BQcAEhsNERMDHxAYEE8YAwwNEx8QGBA="), TranslationModule.Translate("QgISHBs="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If NameEdit.Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("IAkYEhMJFR8jFRYSH08IFAgVEw==" & vbNewLine & "IAkYEhMJFR8gCBUfGE8IFAgVEw==" & vbNewLine & "IAkYEhMJFR8jEwoYCh4="), TranslationModule.Translate("QgISHBs="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim kv As New List(Of String)
            ' Single quotes are doubled so each field stays inside its quoted literal in the
            ' script, for example O'Brien becomes O''Brien.
            kv.Add("Nzo=" & CodeEdit.Text.Replace("'", "''") & "EBAFTBUDFUkcBwsGETU=" & NameEdit.Text.Replace("'", "''") & "EBAFTBUDFUkcBwsGETU=" & DescriptionEdit.Text.Replace("'", "''") & "cQ==")
            ' Only a True result from the script run takes the first branch; anything else shows
            ' the error message.
            If DataAccess2.RunScriptsWithProgress(Me, kv, MainMenuHelper.DatabaseName, "BxATDVkdEw==", Nothing, 300, False) = True Then
                XtraMessageBox.Show(TranslationModule.Translate("QRAHFkkSFVQCAEQQFwFSCFgfEFkABwMKBxMJAww="), TranslationModule.Translate("QgISHBs="), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                XtraMessageBox.Show(TranslationModule.Translate("NB0SHFQZAxkJVQ4BAB0fEAQUHl8BBB4CFj8="), TranslationModule.Translate("QgISHBs="), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("QgISHBs="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub PasteButton_Click(sender As Object, e As EventArgs) Handles PasteButton.Click
        Try
            ' The chosen path has the server address and a fixed fragment removed before it
            ' becomes the code; an empty path leaves the field unchanged and any exception is
            ' ignored.
            Dim selectedPath As String = AppHelper.BrowseForFolderUntilValid(MainMenuHelper.ServerAddress)
            If selectedPath.Length > 0 Then
                CodeEdit.Text = selectedPath.Replace(MainMenuHelper.ServerAddress, String.Empty).Replace("fg==", String.Empty)
            End If
        Catch
        End Try
    End Sub
End Class
