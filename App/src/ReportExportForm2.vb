' Copies a source data file to a new export file named on load, then prunes the copy with a list
' of statements built from the form's options, keyword and date range. Load decides whether the
' form may be used and proposes the output name. On save, getData validates the inputs first. The
' copy is then made and the statements run against it. If a step throws, or the run returns False,
' the copy is deleted.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public Class ReportExportForm2
    ''' <summary>
    ''' Runs the permission, membership and module checks before filling in the output file name.
    ''' Close does not leave this handler after a failed permission or membership check, so later
    ''' checks still run; a failed module check closes the form and returns before the name step.
    ''' </summary>
    Private Sub ReportExportForm2_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Because Return sits inside the Try, the Finally still runs after a failed module check,
        ' so the form is translated even when it is closing.
        Try
            If Not MainMenuHelper.IsFeatureAllowed(191, "Show") Then
                XtraMessageBox.Show(TranslationModule.Translate("権限がありません。操作権限を取得したい場合は、管理者から権限をもらってください。" + vbCrLf + "/m ") & 191 & (" モジュールの操作に対して許可されていません。" & vbCrLf) & AppHelper.AppInfo, TranslationModule.Translate("エラー"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' And, unlike AndAlso, evaluates both comparisons even when the first is False.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.ActiveFilter(7) = "141" Then
                XtraMessageBox.Show(TranslationModule.Translate("あなたは無料会員のため、この機能を利用できません。"), TranslationModule.Translate("エラー"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            If DataAccess.RegistryStore.GetValue("ykz_root", String.Empty) <> String.Empty Then
                XtraMessageBox.Show(TranslationModule.Translate("ASPモジュールの操作に対して許可されていません。") & DataAccess.RegistryStore.GetValue("ykz_root", String.Empty) & (" モジュールの操作に対して許可されていません。" & vbCrLf) & TranslationModule.Translate(" モジュール操作で実行できます。"), TranslationModule.Translate("エラー"))
                Me.Close()
                Return
            End If

            ' getData later rejects this name if a file with it already exists.
            Me.OutputPathEdit.Text = UpdateManager.CreateNextFile()

        Catch ex As Exception
            ' Any failure in the checks or in naming the file shows a timed alert instead of an
            ' exception escaping the Load event.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the inputs in a fixed order and stops at the first failure, showing its own message
    ''' and returning False. An unexpected exception is shown and also yields False, so callers only
    ''' need the Boolean.
    ''' </summary>
    Private Function getData() As Boolean
        Try
            ' Trim makes a keyword of only spaces count as empty.
            If Me.TitleEdit.Text.Trim.Length = 0 Then
                Dim sMsg = TranslationModule.Translate("キーワードを入力してください。")
                XtraMessageBox.Show(sMsg, TranslationModule.Translate("エラー"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' IsDate is False for Nothing as well as for non-date text, so an untouched editor
            ' fails here.
            If Not IsDate(Me.FirstDateEdit.EditValue) Then
                Dim sMsg = TranslationModule.Translate("終了日時を入力してください。")
                XtraMessageBox.Show(sMsg, TranslationModule.Translate("エラー"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not IsDate(Me.SecondDateEdit.EditValue) Then
                Dim sMsg = TranslationModule.Translate("開始日時を入力してください。")
                XtraMessageBox.Show(sMsg, TranslationModule.Translate("エラー"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not File.Exists(DataAccess2.DefaultFileName) Then
                Dim sMsg = TranslationModule.Translate("元データーは存在しません。") + DataAccess2.DefaultFileName
                XtraMessageBox.Show(sMsg, TranslationModule.Translate("エラー"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' Refusing an existing output path means the export never starts on top of a file
            ' already there.
            If File.Exists(OutputPathEdit.Text) Then
                Dim sMsg = String.Format(TranslationModule.Translate("エクスポートファイルは既に存在します。{0}"), OutputPathEdit.Text)
                XtraMessageBox.Show(sMsg, TranslationModule.Translate("エラー"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            Return True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("エラー"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            ' Only an explicit Yes continues. No is the default button, and No, Cancel or closing
            ' the box all fall through to the end without doing anything.
            If XtraMessageBox.Show(TranslationModule.Translate("最新の情報をローカルにダウンロードし割り当てます。よろしいですか？"), TranslationModule.Translate("質問"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                If Not getData() Then Return
                ' This runs after getData, which has already required that the source file exists.
                If DataAccess2.DefaultFileName.Length = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("元データーは存在しません。"), TranslationModule.Translate("エラー"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If
                If OutputPathEdit.Text.Length = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("ファイル名が入力されていません。"), TranslationModule.Translate("エラー"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If
                Try
                    ' The wait form stays up through the copy and the script run. The inner
                    ' Finally closes it on every path, including a rethrow.
                    SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                    ' Everything after this works on the copy at the output path, so the source
                    ' file is only read.
                    AppHost.FileSystemHelper.FileSystem.CopyFile(DataAccess2.DefaultFileName, OutputPathEdit.Text)
                    Dim commands As New List(Of String)
                    ' Rows with a null or blank code are removed, as are rows with one fixed code,
                    ' before the option-dependent filters are added.
                    commands.Add("DELETE FROM products WHERE code is null or TRIM(code)='';")
                    commands.Add("DELETE FROM products WHERE code='777777777777';")

                    ' When checked, only rows whose categoryCode equals FormLauncher.ActiveGrid
                    ' are kept.
                    If AppendVersionCheck.Checked Then
                        commands.Add("DELETE FROM products WHERE categoryCode<>" & FormLauncher.ActiveGrid.ToString())
                    Else
                        commands.Add(CallerVerifier.GetString2(-1144501936))
                    End If

                    commands.Add(CallerVerifier.GetString2(-1144497555))
                    commands.Add(CallerVerifier.GetString2(-1144497598))
                    commands.Add(CallerVerifier.GetString2(-1144497630))
                    commands.Add(CallerVerifier.GetString2(-1144497651))

                    ' Leaving the box unchecked adds a filter that removes rows with no usable
                    ' images and either no thumburl or one matching '%resources%'.
                    If Not IncludeSummaryCheck.Checked Then
                        commands.Add("DELETE FROM products WHERE(images is null or TRIM(images) = '' or images = '[]') AND (thumburl is null or thumburl like '%resources%' );")
                    End If
                    commands.Add(CallerVerifier.GetString2(-1144501643))
                    commands.Add(CallerVerifier.GetString2(-1144501749))
                    commands.Add(CallerVerifier.GetString2(-1144501299))
                    commands.Add(CallerVerifier.GetString2(-1144501415))

                    ' The keyword condition and the two date conditions (dtEnd from FirstDateEdit,
                    ' dtStart from SecondDateEdit) are joined into one statement. It is stored in
                    ' DataAccess.BaseUrl and added as the last entry of the list.
                    DataAccess.BaseUrl = CallerVerifier.GetString2(-1144501078) & SqlClauseBuilder.FormatTextFilter(CallerVerifier.GetString2(-1144501110), TitleEdit) & CallerVerifier.GetString2(-1144066343) & SqlClauseBuilder.FormatDateCondition("dtEnd", FirstDateEdit) & CallerVerifier.GetString2(-1144066343) & SqlClauseBuilder.FormatDateCondition("dtStart", SecondDateEdit) & CallerVerifier.GetString2(-1144501116)
                    commands.Add(DataAccess.BaseUrl)

                    ' The statements, the output path and the other arguments go to
                    ' RunScriptsWithProgress. A True result keeps the export file.
                    If DataAccess2.RunScriptsWithProgress(Me, commands, OutputPathEdit.Text, String.Empty, Nothing, 400, True) Then
                        XtraMessageBox.Show(TranslationModule.Translate("サービスを起動してください。"), TranslationModule.Translate("エラー"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Else
                        ' On a False result the partly processed copy is removed, so no output
                        ' file is left behind.
                        AppHost.FileSystemHelper.FileSystem.DeleteFile(OutputPathEdit.Text)
                        XtraMessageBox.Show(TranslationModule.Translate("データはダウンロードされました"), TranslationModule.Translate("エラー"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Catch ex As Exception
                    ' The exception may come before the copy exists, hence the existence check
                    ' before deleting.
                    If File.Exists(OutputPathEdit.Text) Then
                        AppHost.FileSystemHelper.FileSystem.DeleteFile(OutputPathEdit.Text)
                    End If
                    ' Rethrowing hands the error to the outer handler, which shows it as a timed
                    ' alert after the wait form has closed.
                    Throw

                Finally
                    SplashScreenManager.CloseForm(False)
                End Try

            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub


End Class
