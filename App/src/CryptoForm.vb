''' <summary>
''' Lets the user pick a file, a name and a key through three browse buttons, then passes all three
''' to AppHelper.ReplaceTextInFile when Run is clicked. Before that call, Run checks that the name
''' and key are not blank and that the file exists. Each failed check shows a translated error box
''' and stops the run.
''' </summary>
Public NotInheritable Class CryptoForm
    Private Sub CryptoForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Translates the form's own texts on load, before any button can be used.
        TranslationModule.TranslateForm(Me, Nothing, Nothing)
    End Sub

    Private Sub NameButton_Click(sender As Object, e As EventArgs) Handles NameButton.Click
        NameTextBox.Text = AppHelper.BrowseForExistingFile(NameTextBox.Text, False, String.Empty)
    End Sub

    Private Sub KeyButton_Click(sender As Object, e As EventArgs) Handles KeyButton.Click
        KeyTextBox.Text = AppHelper.BrowseForExistingFile(KeyTextBox.Text, False, String.Empty)
    End Sub

    Private Sub RunButton_Click(sender As Object, e As EventArgs) Handles RunButton.Click
        Try

            ' Trim makes a value of only spaces count as empty, but the untrimmed text is what
            ' gets passed on later.
            If NameTextBox.Text.Trim.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Please select Class Name"), TranslationModule.Translate(Text), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Exit Sub
            End If
            If KeyTextBox.Text.Trim.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Please select Property Usage"), TranslationModule.Translate(Text), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Only this path is checked for existence; the name and key values are checked only
            ' for being non-blank.
            If IO.File.Exists(FileTextBox.Text) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate("File {0} not found"), FileTextBox.Text), TranslationModule.Translate(Text), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Exit Sub
            End If


            AppHelper.ReplaceTextInFile(FileTextBox.Text, NameTextBox.Text, KeyTextBox.Text, True)
        Catch ex As Exception
            ' Any exception from the checks or the replacement is shown by its message alone, and
            ' the form stays open.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(Text), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub FileButton_Click(sender As Object, e As EventArgs) Handles FileButton.Click
        FileTextBox.Text = AppHelper.ShowOpenFileDialog(".java", String.Empty)
    End Sub


End Class
