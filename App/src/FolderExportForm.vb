' Lets the user pick a root folder and then, for every active row of the db_name table, builds a
' folder tree under it and runs one command per file slot of that row. The browse button fills the
' folder box and the load handler prefills it. The start handler checks the folder, asks for
' confirmation, and reads db_name through a SqlClient or an OleDb reader depending on
' DataAccess.IsDirty. It hands each assembled command to DataAccess2.ExecuteNonQueryWithProgress,
' and any exception ends the run with a message box.
Imports DevExpress.XtraEditors
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public NotInheritable Class FolderExportForm
    Private Sub BttnBrowseSource_Click(sender As Object, e As EventArgs) Handles BttnBrowseSource.Click
        ' The helper gets the current text as its starting point, and its result replaces the box
        ' contents.
        TxtSrcFolder.Text = AppHelper.BrowseForFolderUntilValid(TxtSrcFolder.Text)
    End Sub

    Private Sub BttnStart_Click(sender As Object, e As EventArgs) Handles BttnStart.Click
        Try
            ' Only an existing root folder is accepted; folders are created below it but never the
            ' root itself.
            If Not IO.Directory.Exists(TxtSrcFolder.Text) Then
                XtraMessageBox.Show(TranslationModule.Translate("Folder Target not found"), TranslationModule.Translate("i-Boss"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            '
            If XtraMessageBox.Show(TranslationModule.Translate("Start log db dualing ?"), TranslationModule.Translate("i-Boss"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                ' This is reached only when the user answers Yes, since Cancel and the default No
                ' end the handler silently. IsDirty picks the SqlClient reader here and the OleDb
                ' reader otherwise, and both branches send their commands through DataAccess2.
                If DataAccess.IsDirty Then
                    Dim CmdStr As String = "select * from db_name order by id_name"
                    Dim drv_db As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, CmdStr, True)
                    Try
                        If (drv_db.HasRows) Then
                            While drv_db.Read
                                ' A DBNull or non-boolean aktif value throws, which skips the
                                ' remaining rows and lands in the outer Catch.
                                If CBool(drv_db("aktif")) = True Then
                                    'Replicate To Main
                                    Dim path_db As String = AppHelper.CombinePathSegments(TxtSrcFolder.Text, AppHelper.ReplaceKnownTokens(drv_db("nm_hearder"), CallerVerifier.GetString2(-1144076964)))
                                    ' The nm_hearder value, after token replacement, names one
                                    ' subfolder of the root per active row, and CreateDirectory
                                    ' also builds any missing parent folders.
                                    If Not Directory.Exists(path_db) Then
                                        My.Computer.FileSystem.CreateDirectory(path_db)
                                    End If
                                    ''
                                    For i = 1 To drv_db("capacity")

                                        ' Slot i reads the column file_name plus i, so a capacity
                                        ' of 3 reads file_name1 to file_name3 and yields three
                                        ' subfolders and three commands, while a capacity of 0
                                        ' runs no slot.
                                        Dim path_bak As String = AppHelper.CombinePathSegments(path_db, AppHelper.ReplaceKnownTokens(drv_db("file_name" & i.ToString.Trim), CallerVerifier.GetString2(-1144076964)))
                                        If Not Directory.Exists(path_bak) Then
                                            My.Computer.FileSystem.CreateDirectory(path_bak)
                                        End If
                                        '
                                        CmdStr = CallerVerifier.GetString2(-1144373647) + i.ToString.Trim + CallerVerifier.GetString2(-1144374290) + path_bak + CallerVerifier.GetString2(-1144099705) + drv_db("id_name").ToString + CallerVerifier.GetString2(-1144100262)
                                        ' Each command finishes before the next slot starts, and a
                                        ' failure stops the whole run.
                                        DataAccess2.ExecuteNonQueryWithProgress(CmdStr, String.Empty, 0, 30)
                                    Next

                                End If
                            End While
                        End If
                    Finally
                        ' The reader is closed whether the loop ends normally or a command throws,
                        ' and only then does the outer Catch report the error.
                        If drv_db IsNot Nothing Then drv_db.Close()
                    End Try
                Else
                    Dim CmdStr As String = "select * from db_name order by id_name"
                    ' This branch walks the rows the same way as the SqlClient branch above, but
                    ' reads them through an OleDb reader.
                    Dim drv_db As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, CmdStr, True)
                    Try
                        If (drv_db.HasRows) Then
                            While drv_db.Read
                                If CBool(drv_db("aktif")) = True Then
                                    'Replicate To Main
                                    Dim path_db As String = AppHelper.CombinePathSegments(TxtSrcFolder.Text, AppHelper.ReplaceKnownTokens(drv_db("nm_hearder"), CallerVerifier.GetString2(-1144076964)))
                                    If Not Directory.Exists(path_db) Then
                                        My.Computer.FileSystem.CreateDirectory(path_db)
                                    End If
                                    ''
                                    For i = 1 To drv_db("capacity")

                                        Dim path_bak As String = AppHelper.CombinePathSegments(path_db, AppHelper.ReplaceKnownTokens(drv_db("file_name" & i.ToString.Trim), CallerVerifier.GetString2(-1144076964)))
                                        If Not Directory.Exists(path_bak) Then
                                            My.Computer.FileSystem.CreateDirectory(path_bak)
                                        End If
                                        '
                                        CmdStr = CallerVerifier.GetString2(-1144373647) + i.ToString.Trim + CallerVerifier.GetString2(-1144374290) + path_bak + CallerVerifier.GetString2(-1144099705) + drv_db("id_name").ToString + CallerVerifier.GetString2(-1144100262)
                                        DataAccess2.ExecuteNonQueryWithProgress(CmdStr, String.Empty, 0, 30)
                                    Next

                                End If
                            End While
                        End If
                    Finally
                        If drv_db IsNot Nothing Then drv_db.Close()
                    End Try
                End If

                ' This message appears only when every active row and slot was processed without
                ' an exception.
                XtraMessageBox.Show(TranslationModule.Translate("File log dualing has been record in your folder."), TranslationModule.Translate("i-Boss"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("i-Boss"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub DBDualing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The folder box is prefilled with MainMenuHelper.UserName, and the start handler
            ' rejects it unless it names an existing folder.
            TxtSrcFolder.Text = MainMenuHelper.UserName
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation sits in Finally so the form's texts are translated even when prefilling
            ' fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
End Class
