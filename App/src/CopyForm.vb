' Copies a document-folder layout to a folder the user picks: after a Yes confirmation it reads
' every row of SolbetorBase_DocPassivi, newest Anno first, and for each row flagged Rilevante
' creates a year folder and one subfolder per attached document, then runs a statement keyed on
' that subfolder. DataAccess.IsDirty picks whether rows come from the SQL Server reader or the OLE
' DB reader; both branches do the same work. Any exception ends the copy and shows its message.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public NotInheritable Class CopyForm
    Private Sub FormatButton_Click(sender As Object, e As EventArgs) Handles FormatButton.Click
        ' The current text is the starting point for the browse, and the field takes whatever path
        ' the helper returns.
        PathEdit.Text = AppHelper.BrowseForFolderUntilValid(PathEdit.Text)
    End Sub

    Private Sub CopyButton_Click(sender As Object, e As EventArgs) Handles CopyButton.Click
        Try
            ' Checked before the confirmation so no rows are read when the target folder is
            ' missing.
            If Not System.IO.Directory.Exists(PathEdit.Text) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Cartella non esistente"), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim Query As String
            ' Only Yes proceeds; No and Cancel both leave silently, and the second button (No) is
            ' the default.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Vuoi procedere ?" & vbCrLf & "Il processo potrebbe richiedere tempo"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                If DataAccess.IsDirty Then
                    Dim Reader As SqlDataReader
                    Dim Folder As String
                    Dim FolderByAnno As String
                    Dim i As Object
                    Query = "SELECT * FROM [SolbetorBase_DocPassivi] Order By [Anno] Desc"
                    Reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Query, True)
                    ' An exception on any row stops the loop for all remaining rows; Finally still
                    ' closes the reader before the outer Catch reports it.
                    Try
                        If Reader.HasRows Then
                            While Reader.Read
                                If CBool(Reader.Item("Rilevante")) Then
                                    ' The year value goes through ReplaceKnownTokens with "0^%"
                                    ' before becoming a folder name under the chosen path.
                                    Folder = AppHelper.CombinePathSegments(PathEdit.Text, AppHelper.ReplaceKnownTokens(CStr(Reader.Item("Anno")), "0^%"))
                                    ' The existence check lets repeated runs reuse folders that
                                    ' are already there.
                                    If Not System.IO.Directory.Exists(Folder) Then
                                        My.Computer.FileSystem.CreateDirectory(Folder)
                                    End If
                                    ' DocAllegato holds a count: with 3, the loop reads columns
                                    ' DocAllegato1 to DocAllegato3, and with 0 or less it does not
                                    ' run.
                                    For i = 1 To Reader.Item("DocAllegato")
                                        ' The column name is built from the loop counter, so each
                                        ' attachment column becomes its own subfolder inside the
                                        ' year folder.
                                        FolderByAnno = AppHelper.CombinePathSegments(Folder, AppHelper.ReplaceKnownTokens(CStr(Reader.Item("DocAllegato" & i.ToString.Trim)), "0^%"))
                                        If Not System.IO.Directory.Exists(FolderByAnno) Then
                                            My.Computer.FileSystem.CreateDirectory(FolderByAnno)
                                        End If
                                        ' Single quotes are doubled so the literal stays intact;
                                        ' for i = 2, subfolder C:\X\2021\F and Tipo A, the Id is
                                        ' '2_C:\X\2021\F_A'.
                                        Query = "SELECT * FROM [SolbetorBase_DocPassivi] WHERE Id='" & i.ToString.Trim & "_" & FolderByAnno.Replace("'", "''") & "_" & Reader.Item("Tipo").ToString.Replace("'", "''") & "'"
                                        ' The statement goes through DataAccess2 in both branches,
                                        ' whichever reader supplied the row.
                                        DataAccess2.ExecuteNonQueryWithProgress(Query, "", 0, 30)
                                    Next
                                End If
                            End While
                        End If
                    Finally
                        If Reader IsNot Nothing Then Reader.Close()
                    End Try
                Else
                    ' The OLE DB branch repeats the SQL Server steps above line for line.
                    Dim Reader As OleDbDataReader
                    Dim Folder As String
                    Dim FolderByAnno As String
                    Dim i As Object
                    Query = "SELECT * FROM [SolbetorBase_DocPassivi] Order By [Anno] Desc"
                    Reader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, Query, True)
                    Try
                        If Reader.HasRows Then
                            While Reader.Read
                                If CBool(Reader.Item("Rilevante")) Then
                                    Folder = AppHelper.CombinePathSegments(PathEdit.Text, AppHelper.ReplaceKnownTokens(CStr(Reader.Item("Anno")), "0^%"))
                                    If Not System.IO.Directory.Exists(Folder) Then
                                        My.Computer.FileSystem.CreateDirectory(Folder)
                                    End If
                                    For i = 1 To Reader.Item("DocAllegato")
                                        FolderByAnno = AppHelper.CombinePathSegments(Folder, AppHelper.ReplaceKnownTokens(CStr(Reader.Item("DocAllegato" & i.ToString.Trim)), "0^%"))
                                        If Not System.IO.Directory.Exists(FolderByAnno) Then
                                            My.Computer.FileSystem.CreateDirectory(FolderByAnno)
                                        End If
                                        Query = "SELECT * FROM [SolbetorBase_DocPassivi] WHERE Id='" & i.ToString.Trim & "_" & FolderByAnno.Replace("'", "''") & "_" & Reader.Item("Tipo").ToString.Replace("'", "''") & "'"
                                        DataAccess2.ExecuteNonQueryWithProgress(Query, "", 0, 30)
                                    Next
                                End If
                            End While
                        End If
                    Finally
                        If Reader IsNot Nothing Then Reader.Close()
                    End Try

                End If
                ' Reached only after the Yes path finishes without an exception.
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Operazione riuscita"), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub CopyForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The path field starts from MainMenuHelper.UserName.
            PathEdit.Text = MainMenuHelper.UserName
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' In Finally so the form is translated even when filling the path fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
End Class
