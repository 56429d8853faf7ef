' Lets the user pick a target folder and then, after confirmation, has the database back up every
' profile flagged AutoBackUp into a folder tree under it. The tree is target, then profile
' DB_name, then each DB_path column, with each segment passed through ReplaceKnownTokens with "_".
' The profile list is read through either a SqlClient reader or an OleDb reader, chosen by
' DataAccess.IsDirty, and both branches do the same work. Each database is backed up by running
' sp_CreateBackup through DataAccess2. On load, the path box is prefilled and the form is
' translated.
Imports DevExpress.XtraEditors
Imports System.IO

Public NotInheritable Class FolderCreatorForm
    Private Sub SimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton2.Click
        ' Whatever the browse helper returns overwrites the box, and the backup handler checks it
        ' again with Directory.Exists before use.
        TextEdit2.Text = AppHelper.BrowseForFolderUntilValid(TextEdit2.Text)
    End Sub

    ''' <summary>
    ''' Създава резервни копия на базите на активните профили в зададената папка
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SimpleButton4_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton4.Click
        ' Both readers are declared outside the Try so that Finally can close whichever one was
        ' opened when an exception stops the loop.
        Dim query As String, sqlStatementReader As SqlClient.SqlDataReader, adoStatementReader As OleDb.OleDbDataReader, PPath As String, PUserPath As String, db As Object
        Dim cnt As Integer
        Try
            ' This check runs before the confirmation prompt, so a missing target folder ends the
            ' handler without asking the user anything.
            If Not Directory.Exists(TextEdit2.Text) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Зададения път \ за съхранение не е валидна!"), TranslationModule.Translate("Внимание"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Only Yes continues; No, Cancel and the default Button2 all leave silently.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Сигурен Ли сте че искате да извършите тази стрнга операция ?" & vbNewLine & "Тази операция може да отнеме сериозно количество време и системни ресурси, което може да изтощи бързо сървъра."), TranslationModule.Translate("Въпрос"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                If DataAccess.IsDirty Then
                    'Взима всички профили на SQL Server
                    query = LangugagePack.SQL_GetAllActiveProfiles

                    sqlStatementReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, query, True)

                    If sqlStatementReader.HasRows Then
                        While sqlStatementReader.Read
                            ' Profiles whose AutoBackUp is false get no folder and no backup call.
                            If CBool(sqlStatementReader("AutoBackUp")) Then
                                PPath = AppHelper.CombinePathSegments(TextEdit2.Text, AppHelper.ReplaceKnownTokens(CStr(sqlStatementReader("DB_name")), "_"))
                                If Not Directory.Exists(PPath) Then My.Computer.FileSystem.CreateDirectory(PPath)

                                ' Goes from 1 to DB_Count and reads the matching numbered column,
                                ' so DB_Count 3 reads DB_path_1 to DB_path_3 and makes three
                                ' calls, while DB_Count 0 skips the loop.
                                For db = 1 To sqlStatementReader("DB_Count")
                                    PUserPath = AppHelper.CombinePathSegments(PPath, AppHelper.ReplaceKnownTokens(CStr(sqlStatementReader("DB_path_" & db.ToString.Trim)), "_"))
                                    If Not Directory.Exists(PUserPath) Then My.Computer.FileSystem.CreateDirectory(PUserPath)
                                    ' Single quotes in the path are doubled so that a folder such
                                    ' as O'Brien becomes O''Brien inside the SQL literal. The
                                    ' arguments are the database index, the folder, ProfileID and
                                    ' 1.
                                    query = "Exec sp_CreateBackup " & db.ToString.Trim & ", '" & PUserPath.Replace("'", "''") & "', " & sqlStatementReader("ProfileID").ToString & ", 1"
                                    ' cnt is reset before every call because it is passed to the
                                    ' progress runner together with 30.
                                    cnt = 0
                                    DataAccess2.ExecuteNonQueryWithProgress(query, String.Empty, cnt, 30)
                                Next
                            End If
                        End While
                    End If
                    ' Setting the reader to Nothing after closing it makes Finally skip a second
                    ' Close.
                    sqlStatementReader.Close() 'Затвори sqlStatementReader
                    sqlStatementReader = Nothing
                Else
                    query = LangugagePack.SQL_GetAllActiveProfiles

                    adoStatementReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)

                    ' With no rows, no folders are created, yet the success message still appears.
                    If adoStatementReader.HasRows Then
                        While adoStatementReader.Read
                            If CBool(adoStatementReader("AutoBackUp")) Then
                                PPath = AppHelper.CombinePathSegments(TextEdit2.Text, AppHelper.ReplaceKnownTokens(CStr(adoStatementReader("DB_name")), "_"))
                                If Not Directory.Exists(PPath) Then My.Computer.FileSystem.CreateDirectory(PPath)

                                For db = 1 To adoStatementReader("DB_Count")
                                    PUserPath = AppHelper.CombinePathSegments(PPath, AppHelper.ReplaceKnownTokens(CStr(adoStatementReader("DB_path_" & db.ToString.Trim)), "_"))
                                    If Not Directory.Exists(PUserPath) Then My.Computer.FileSystem.CreateDirectory(PUserPath)
                                    query = "Exec sp_CreateBackup " & db.ToString.Trim & ", '" & PUserPath.Replace("'", "''") & "', " & adoStatementReader("ProfileID").ToString & ", 1"
                                    cnt = 0
                                    DataAccess2.ExecuteNonQueryWithProgress(query, String.Empty, cnt, 30)
                                Next
                            End If
                        End While
                    End If
                    adoStatementReader.Close()
                    adoStatementReader = Nothing
                End If
                ' Shown once after all profiles are done, even when none of them had AutoBackUp
                ' set.
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Операцията е успешно завършена!"), TranslationModule.Translate("Внимание"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' Any exception ends the remaining loop, but folders and backups already made for
            ' earlier profiles stay in place.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Внимание"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If sqlStatementReader IsNot Nothing Then sqlStatementReader.Close()
            If adoStatementReader IsNot Nothing Then adoStatementReader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' При стартиране на формата инициира променливи и др.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FolderCreatorForm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try
            ' The prefilled value need not be an existing folder, so the backup handler's
            ' existence check is what guards it.
            TextEdit2.Text = MainMenuHelper.UserName
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Running the translation in Finally means the form is translated even when the
            ' prefill throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
End Class
