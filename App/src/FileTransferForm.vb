' Backs a form that copies a database file into a new archive folder and runs a chosen list of
' scripts against the copy. It then records the task in the `changed` table. On load, access and
' lock checks run, then the current values are shown and the default source path is picked. Paired
' checkboxes choose the source file path, kept in SourceFilePath, and enable the script options.
' The code field, once it has three characters, sets the target path. CopyButton_Click checks the
' input, copies the file, runs the scripts, inserts the record and removes the output again if a
' step fails.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.IO

Public NotInheritable Class FileTransferForm

    ''' <summary>
    ''' Source file for the copy. UpdateSourceFilePath sets it from the checkbox mode, and
    ''' ValidateInput checks that it exists before any copy starts.
    ''' </summary>
    Private SourceFilePath As String

    Private Sub FileTransferForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Three gate checks run in order: access to feature 189, a match of the sentinel value and
        ' code string, and a non-empty "Code" registry setting. Each one shows its message and
        ' calls Close, but the later lines of this handler still run.
        Try
            If MainMenuHelper.IsFeatureAllowed(189, "Show") = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Немає доступу до функції №") & 189 & " - " & AppHelper.AppInfo, TranslationModule.Translate("Помилка"), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Me.Close()
            End If
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "sasaAs" Then
                XtraMessageBox.Show(TranslationModule.Translate("Програма заблокована"), TranslationModule.Translate("Помилка"), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Me.Close()
            End If
            If DataAccess.SettingsKey.GetValue("Code", String.Empty) <> String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate("Програму заблоковано з кодом") & DataAccess.SettingsKey.GetValue("Code", String.Empty) & " - " & TranslationModule.Translate("Зверніться до розробника"), TranslationModule.Translate("Помилка"))
                Me.Close()
            End If

            Me.LoadCurrentValues()
            ' Setting Checked does not raise CheckedChanged if the box is already checked, so the
            ' handler is also called directly to make sure SourceFilePath and the paired box get
            ' set.
            UseDefaultPathCheck.Checked = True
            UseDefaultPathCheck_CheckedChanged(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form's captions are translated even if loading throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the three read-only fields from UpdateManager. Any exception is swallowed, so fields
    ''' that were not reached keep their previous text.
    ''' </summary>
    Private Sub LoadCurrentValues()
        Try
            CurrentCodeEdit.Text = UpdateManager.GetDataFolderName()
            CurrentOwnerEdit.Text = UpdateManager.GetInstalledVersionText()
            CurrentNameEdit.Text = UpdateManager.GetDatabaseVersion()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the archive path as ServerAddress, then the code as a subfolder, then "ZIP.zip",
    ''' joined with CombinePathSegments. For code "123" that gives ServerAddress, 123, ZIP.zip. An
    ''' invalid code puts an error text in the field instead of a path.
    ''' </summary>
    Private Sub UpdateTargetPath()
        Try
            If UpdateManager.ValidateVersionNumber(CodeEdit.Text, True) = False Then
                TargetPathEdit.Text = TranslationModule.Translate("Невірний формат!")
            Else
                TargetPathEdit.Text = AppHelper.CombinePathSegments(AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, CodeEdit.Text), "ZIP.zip")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only if every check passes, in this order. The version check fails without a
    ''' message of its own here. Any exception shows its message and counts as invalid.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            ' Перевіряємо коректність вхідних даних
            If DataAccess2.ExtraConnectionString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Не вказано файл бази даних"), TranslationModule.Translate("Помилка"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If UpdateManager.ValidateVersionNumber(CodeEdit.Text, True) = False Then
                Return False
            End If
            If NameEdit.Text.Trim.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Вкажіть назву завдання"), TranslationModule.Translate("Помилка"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If OwnerEdit.Text.Trim.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Вкажіть примітки до завдання"), TranslationModule.Translate("Помилка"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If IsDate(StartDateEdit.EditValue) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Неправильно вказана початкова дата"), TranslationModule.Translate("Помилка"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If IsDate(EndDateEdit.EditValue) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Неправильно вказана кінцева дата"), TranslationModule.Translate("Помилка"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If File.Exists(SourceFilePath) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Не знайдено файл: ") & SourceFilePath, TranslationModule.Translate("Помилка"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' Перевіряємо коректність вхідних даних (результуючий архів)
            If TargetPathEdit.Text.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Не вказано результуючий архів"), TranslationModule.Translate("Помилка"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            Else
                ' An existing archive is refused, so a previous copy is never overwritten.
                If File.Exists(TargetPathEdit.Text) = True Then
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate("Файл {0} вже існує"), TargetPathEdit.Text), TranslationModule.Translate("Помилка"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Помилка"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub CopyButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopyButton.Click
        Try
            If ValidateInput() = False Then : Exit Sub : End If
            ' Only Yes goes on; No, Cancel and closing the dialog all do nothing, and No is the
            ' default button.
            If XtraMessageBox.Show(TranslationModule.Translate("Створити резервну копію?"), TranslationModule.Translate("Підтвердження"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Try
                    Dim succeeded As Boolean = False
                    Dim report As String = String.Empty
                    Dim scripts As List(Of String)
                    SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                    ' Taken before copying, so that on script failure the whole archive folder can
                    ' be deleted.
                    Dim targetFolder As New System.IO.DirectoryInfo(System.IO.Path.GetDirectoryName(TargetPathEdit.Text))
                    ' Копіюємо файл бази даних
                    AppHost.FileSystemHelper.FileSystem.CopyFile(SourceFilePath, TargetPathEdit.Text)
                    report = report & "Скопійовано файл " & SourceFilePath & " в " & TargetPathEdit.Text & Environment.NewLine
                    scripts = New List(Of String)
                    ' Option scripts are queued only in custom-path mode, grouped in the order the
                    ' checkboxes are tested and followed by four fixed scripts. The default mode
                    ' runs only the ControlTypeName entry added below.
                    If UseCustomPathCheck.Checked = True Then
                        If OptionFirstCheck.Checked = True Then
                            scripts.Add("DeleteLogFiles")
                            scripts.Add("GetData")
                            scripts.Add("ControlSum")
                        End If
                        If OptionSecondCheck.Checked = True Then
                            scripts.Add("SetAccessRight")
                            scripts.Add("GetAccessRight")
                            scripts.Add("ReOrgData")
                        End If
                        If OptionAllCheck.Checked = True Then scripts.Add("WorkDatabase")
                        If OptionThirdCheck.Checked = True Then scripts.Add("PackDatabase")
                        If OptionBothCheck.Checked = True Then scripts.Add("CleanOfficesDatabase")
                        scripts.Add("WriteDB")
                        scripts.Add("Boot")
                        scripts.Add("CreateScripts")
                        scripts.Add("DeleteReplaseFiles")
                    End If
                    ' Builds a name from the owner text and both dates through SqlClauseBuilder.
                    ' It is stored in the shared DataAccess.ControlTypeName and always queued as
                    ' the last script.
                    DataAccess.ControlTypeName = "acnt_" & SqlClauseBuilder.FormatTextFilter("zx", OwnerEdit) & "_" & SqlClauseBuilder.FormatDateCondition("rr", StartDateEdit) & "_" & SqlClauseBuilder.FormatDateCondition("hh", EndDateEdit) & "_"

                    scripts.Add(DataAccess.ControlTypeName)
                    If DataAccess2.RunScriptsWithProgress(Me, scripts, TargetPathEdit.Text, String.Empty, Nothing, 300, False) = True Then
                        succeeded = True
                        report = report & TranslationModule.Translate("Архів успішно створено: ") & TargetPathEdit.Text & Environment.NewLine
                    Else
                        succeeded = False
                        report = report & TranslationModule.Translate("Не вдалося створити архів: ") & TargetPathEdit.Text & Environment.NewLine
                    End If
                    ' Only a successful script run leads to the insert. If the insert fails, the
                    ' archive file is deleted so that no archive remains without its task record.
                    If succeeded = True Then
                        Dim recordScripts As New List(Of String)
                        ' Doubling each single quote keeps user text inside the SQL string
                        ' literals.
                        recordScripts.Add("INSERT INTO `changed` VALUES ('" & CodeEdit.Text.Replace("'", "''") & "', '" & NameEdit.Text.Replace("'", "''") & "', '" & RemarksEdit.Text.Replace("'", "''") & "')")
                        If DataAccess2.RunScriptsWithProgress(Me, recordScripts, MainMenuHelper.DatabaseName, "changed", Nothing, 300, False) = True Then
                            report = report & TranslationModule.Translate("Завдання збережено") & Environment.NewLine
                        Else
                            report = report & TranslationModule.Translate("Не вдалося зберегти завдання") & Environment.NewLine
                            AppHost.FileSystemHelper.FileSystem.DeleteFile(TargetPathEdit.Text)
                            report = report & "Видалено файл " & TargetPathEdit.Text & Environment.NewLine
                        End If
                    Else
                        ' Failed runs remove the target folder recursively, with everything in it,
                        ' not just the archive file.
                        If System.IO.Directory.Exists(targetFolder.FullName) = True Then
                            report = report & TranslationModule.Translate("Видалено тимчасову папку") & Environment.NewLine
                            System.IO.Directory.Delete(targetFolder.FullName, True)
                        End If
                    End If
                    ' The report gathers one line per step, so the user sees how far the process
                    ' got.
                    XtraMessageBox.Show(report, TranslationModule.Translate("Результат"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Catch ex As Exception
                    XtraMessageBox.Show(TranslationModule.Translate("Помилка під час створення резервної копії") & " - " & ex.Message.ToString, TranslationModule.Translate("Помилка"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    ' Closes the wait form whether the backup succeeded, failed or threw.
                    SplashScreenManager.CloseForm(False)
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rearranges a text shaped like "ab.cd.efgh" into "efgh.cd.ab" by taking characters 7–10, 4–5
    ''' and 1–2. A blank value gives an empty string.
    ''' </summary>
    Private Function GetDataOut(ByVal value As Object) As String
        If AppHelper.IsBlankObject(value) = False Then
            GetDataOut = Mid(value, 7, 4) & "." & Mid(value, 4, 2) & "." & Mid(value, 1, 2)
        Else
            GetDataOut = String.Empty
        End If
    End Function

    Private Sub UpdateSourceFilePath()
        Try
            ' Результуючий файл
            If UseDefaultPathCheck.Checked = True Then SourceFilePath = AppHelper.CombinePathSegments(MainMenuHelper.ServerAddress, "cnsmo") Else SourceFilePath = DataAccess2.ExtraConnectionString
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The two path boxes stay opposite. Each handler sets the other box, and the exchange stops
    ''' because CheckedChanged fires only when the value really changes.
    ''' </summary>
    Private Sub UseDefaultPathCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UseDefaultPathCheck.CheckedChanged
        UseCustomPathCheck.Checked = Not UseDefaultPathCheck.Checked
        UpdateSourceFilePath()
    End Sub

    Private Sub UseCustomPathCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles UseCustomPathCheck.CheckedChanged
        UseDefaultPathCheck.Checked = Not UseCustomPathCheck.Checked
        ' The option scripts can be chosen only in custom-path mode, matching where
        ' CopyButton_Click reads them.
        OptionsGroup.Enabled = UseCustomPathCheck.Checked
        UpdateSourceFilePath()
    End Sub

    Private Sub CodeEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CodeEdit.EditValueChanged
        ' Fires only at exactly three characters, so shorter or longer codes leave the previous
        ' target path in place until ValidateInput rejects them.
        If CodeEdit.Text.Length = 3 Then UpdateTargetPath()
    End Sub

    ''' <summary>
    ''' The option handlers keep these dependencies: All needs First, Third needs Second, and Both
    ''' needs First and Second. Checking a dependent box checks what it needs, and unchecking a base
    ''' box clears its dependents.
    ''' </summary>
    Private Sub OptionAllCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OptionAllCheck.CheckedChanged
        If OptionAllCheck.Checked = True Then OptionFirstCheck.Checked = True
    End Sub

    Private Sub OptionFirstCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OptionFirstCheck.CheckedChanged
        If OptionFirstCheck.Checked = False Then
            OptionAllCheck.Checked = False
            OptionBothCheck.Checked = False
        End If
    End Sub

    Private Sub OptionThirdCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OptionThirdCheck.CheckedChanged
        If OptionThirdCheck.Checked = True Then OptionSecondCheck.Checked = True
    End Sub

    ''' <summary>
    ''' Unchecking Second clears Third and Both, which could otherwise stay checked without the box
    ''' they depend on.
    ''' </summary>
    Private Sub OptionSecondCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OptionSecondCheck.CheckedChanged
        If OptionSecondCheck.Checked = False Then
            OptionThirdCheck.Checked = False
            OptionBothCheck.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking Both sets First and Second. Their handlers react only when a box is unchecked, so
    ''' no loop starts.
    ''' </summary>
    Private Sub OptionBothCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OptionBothCheck.CheckedChanged
        If OptionBothCheck.Checked = True Then
            OptionFirstCheck.Checked = True
            OptionSecondCheck.Checked = True
        End If
    End Sub
End Class
