' Applies a list of text substitutions to a chosen file and writes the result back, either over
' the file or as a copy beside it. The apply handler reads the whole file in the windows-1251 code
' page, runs each replacement rule in order, and writes the text back with the same encoding. The
' output path is kept in a field for the open-output button. The input path, rules and copy option
' are loaded from the settings registry key when the form loads and saved back when it closes.
Imports System.Text
Imports DevExpress.XtraEditors
Imports Microsoft.Win32

Public Class TextReplaceForm
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Faylnm_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ReplacementsMemo.Text = AppHelper.BrowseForExistingFile(ReplacementsMemo.Text, False, String.Empty)
    End Sub

    Private Sub ApplyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyButton.Click
        Try
            ApplyButton.Enabled = False

            If ReplacementsMemo.Text.Trim.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("console_11"), TranslationModule.Translate("form_error_4"),
                                   MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not IO.File.Exists(FilePathText.Text) Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate("argsnt_exp_1"), FilePathText.Text), TranslationModule.Translate("form_error_4"),
                                   MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            If Not AppHelper.IsFileAccessible(FilePathText.Text) Then Exit Sub

            ' One code page name is used for both the read below and the write call, so the text
            ' is decoded and encoded the same way.
            Dim encdstrng = "windows-1251"

            Dim encod As Encoding = Encoding.GetEncoding(encdstrng)

            Dim strngfrwrt As String = IO.File.ReadAllText(FilePathText.Text, encod)


            ' Each non-empty line is a rule of the form "find1,find2;replacement". Lines without
            ' exactly one semicolon, or with a blank replacement, are skipped. Each find text is
            ' trimmed and replaced in turn, so later rules see the output of earlier ones: "cat,
            ' dog;pet" turns "cat and dog" into "pet and pet".
            For Each l As String In ReplacementsMemo.Text.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim ar = l.Split(";"c)
                If ar.Length <> 2 Then
                    Continue For
                Else
                    Dim o As String
                    o = ar(1).Trim
                    If o = String.Empty Then Continue For
                    For Each tr As String In ar(0).Split({","c}, StringSplitOptions.RemoveEmptyEntries)
                        Dim stp As String = tr.Trim
                        If stp = String.Empty Then Continue For
                        strngfrwrt = strngfrwrt.Replace(stp, o)
                    Next
                End If

            Next

            sf = FilePathText.Text
            ' With the copy option, the original file is not written to. The output goes beside it
            ' with an underscore before the extension, so C:\d\data.txt becomes C:\d\data_.txt.
            If SaveCopyCheck.Checked Then
                Dim dntr = IO.Path.GetDirectoryName(FilePathText.Text)
                Dim ftobnm = IO.Path.GetFileNameWithoutExtension(FilePathText.Text)
                Dim exns = IO.Path.GetExtension(FilePathText.Text)
                sf = IO.Path.Combine(dntr, String.Format("{0}_{1}", ftobnm, exns))
            End If

            AppHelper.WriteTextFileWithEncodingName(sf, strngfrwrt, encdstrng)
            OpenInputButton_Click(Nothing, Nothing)

            GridHelper.ShowErrorAlert("Uğurla yerləşdirilmişdir!!!", 5000)

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("form_error_4"),
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every exit, including the early Exit Sub returns, so the button is always
            ' re-enabled.
            ApplyButton.Enabled = True
        End Try
    End Sub

    Private Sub NormalizePathButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NormalizePathButton.Click
        FilePathText.Text = AppHelper.BrowseForExistingFile(FilePathText.Text, False, String.Empty)
    End Sub

    Private Sub TextReplaceForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Registers this instance with the service registry; FormClosed clears the
            ' registration again.
            ServiceRegistry.SetTextReplaceForm(Me)

            FilePathText.Text = CStr(DataAccess.SettingsKey.GetValue("wasp-copy-source", String.Empty))

            ReplacementsMemo.Text = CStr(DataAccess.SettingsKey.GetValue("wasp-copy-action", String.Empty))

            SaveCopyCheck.Checked = CBool(DataAccess.SettingsKey.GetValue("wasp-convert-read", False))


        Catch ex As Exception
            GridHelper.ShowTimedAlert("Parametrləri oxuyarkan xəta baş verdi: " & ex.Message.ToString, 10000)
        Finally
            ' Placed in Finally so the form is translated even when reading the settings throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub TextReplaceForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Errors while saving settings are swallowed, so they do not interrupt closing.
        Try
            DataAccess.SettingsKey.SetValue("wasp-copy-source", FilePathText.Text, RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue("wasp-copy-action", ReplacementsMemo.Text, RegistryValueKind.String)
            ' The Boolean is stored as a DWord and read back with CBool on load.
            DataAccess.SettingsKey.SetValue("wasp-convert-read", SaveCopyCheck.Checked, RegistryValueKind.DWord)
            ServiceRegistry.SetTextReplaceForm(Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenInputButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenInputButton.Click
        AppHelper.OpenFileWithSplash(FilePathText.Text)
    End Sub

    ''' <summary>
    ''' Set by Apply just before it writes; Nothing until Apply has reached that point.
    ''' </summary>
    Dim sf As String
    Private Sub OpenOutputButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenOutputButton.Click
        AppHelper.OpenFileWithSplash(sf)
    End Sub
End Class
