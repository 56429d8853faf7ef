' Builds a folder tree under a chosen root and stores each aisle folder's path on the item rows.
' After the user confirms, every Warehouse row with FolderImage set gets a folder named from its
' Description under the root. Inside it, one subfolder is made per aisle, named from columns fol1
' to folN, where N is CountInventory. Each aisle path is written to Item.AisleFolderN for that
' row's idItem. The two branches do the same work but read through SqlClient when
' DataAccess.IsDirty is true and through OleDb otherwise.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public NotInheritable Class FileCopyForm

    Private Sub tNombre_Click(sender As Object, e As EventArgs) Handles NormalizeButton.Click
        ' The text in the path box is the starting value passed to the folder browser, and its
        ' result replaces the text.
        PathEdit.Text = AppHelper.BrowseForFolderUntilValid(PathEdit.Text)
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles CopyButton.Click
        Try
            ' The root is checked before the confirmation prompt, so a missing path stops the copy
            ' before any folder or row changes.
            If Not IO.Directory.Exists(PathEdit.Text) Then
                XtraMessageBox.Show(TranslationModule.Translate("Escriba una ruta existente"), TranslationModule.Translate("Aviso"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim folder As String
            ' Button2 (No) is the default. Only Yes runs the copy; No and Cancel leave the method
            ' without a message.
            Select Case XtraMessageBox.Show(TranslationModule.Translate("Esto reemplazará la ruta raiz de cada almacen. ¿Está seguro?"), TranslationModule.Translate("Advertencia"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Case Windows.Forms.DialogResult.Yes

                    Dim sqlStr As String
                    If DataAccess.IsDirty Then

                        sqlStr = "SELECT * FROM Warehouse"
                        Dim fRead As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlStr, True)
                        Try
                            If fRead.HasRows Then
                                Dim i As Object

                                Do While fRead.Read
                                    ' Rows whose FolderImage is false get no folders and no Item
                                    ' updates.
                                    If CBool(fRead("FolderImage")) Then
                                        folder = AppHelper.CombinePathSegments(PathEdit.Text, AppHelper.ReplaceKnownTokens(CStr(fRead("Description")), ""))
                                        If Not IO.Directory.Exists(folder) Then My.Computer.FileSystem.CreateDirectory(folder)

                                        ' The bound comes from CountInventory. With 3, the loop
                                        ' reads fol1, fol2 and fol3 and sets AisleFolder1 to
                                        ' AisleFolder3. With 0, the body never runs.
                                        For i = 1 To fRead("CountInventory")
                                            Dim folderAisle = AppHelper.CombinePathSegments(folder, AppHelper.ReplaceKnownTokens(CStr(fRead("fol" & i.ToString.Trim)), ""))
                                            If Not IO.Directory.Exists(folderAisle) Then My.Computer.FileSystem.CreateDirectory(folderAisle)

                                            ' Single quotes are doubled so each value stays inside
                                            ' its SQL literal. For example, a path containing
                                            ' O'Neil is written as O''Neil.
                                            sqlStr = "Update Item Set AisleFolder" & i.ToString.Trim & "='" & folderAisle.Replace("'", "''") & "' Where idItem='" & fRead("idItem").ToString.Replace("'", "''") & "'"
                                            Call DataAccess2.ExecuteNonQueryWithProgress(sqlStr, "", 0, 30)
                                        Next
                                    End If
                                Loop

                            End If
                        Finally
                            ' Closing in Finally releases the reader even when folder creation or
                            ' an update throws partway through the rows.
                            If fRead IsNot Nothing Then fRead.Close()
                        End Try
                    Else

                        sqlStr = "SELECT * FROM Warehouse"
                        Dim fRead As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sqlStr, True)
                        Try
                            If fRead.HasRows Then
                                Dim i As Object

                                Do While fRead.Read
                                    If CBool(fRead("FolderImage")) Then
                                        folder = AppHelper.CombinePathSegments(PathEdit.Text, AppHelper.ReplaceKnownTokens(CStr(fRead("Description")), ""))
                                        If Not IO.Directory.Exists(folder) Then My.Computer.FileSystem.CreateDirectory(folder)

                                        ' This loop has the same bound as the SqlClient branch:
                                        ' CountInventory sets how many fol and AisleFolder columns
                                        ' are used.
                                        For i = 1 To fRead("CountInventory")
                                            Dim folderAisle = AppHelper.CombinePathSegments(folder, AppHelper.ReplaceKnownTokens(CStr(fRead("fol" & i.ToString.Trim)), ""))
                                            If Not IO.Directory.Exists(folderAisle) Then My.Computer.FileSystem.CreateDirectory(folderAisle)

                                            sqlStr = "Update Item Set AisleFolder" & i.ToString.Trim & "='" & folderAisle.Replace("'", "''") & "' Where idItem='" & fRead("idItem").ToString.Replace("'", "''") & "'"
                                            Call DataAccess2.ExecuteNonQueryWithProgress(sqlStr, "", 0, 30)
                                        Next
                                    End If
                                Loop

                            End If
                        Finally
                            ' Closing in Finally frees the OleDb reader on both success and error.
                            If fRead IsNot Nothing Then fRead.Close()
                        End Try

                    End If
                    ' The success notice appears after either branch, including when no Warehouse
                    ' rows were found.
                    XtraMessageBox.Show(TranslationModule.Translate("Secuencia de carpetas actualizada"), TranslationModule.Translate("Aviso"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
        Catch ex As Exception
            ' Any failure, including one partway through, stops at this message. Folders and
            ' updates made before it stay in place.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Aviso"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BarcodeReaderForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The path box is prefilled with MainMenuHelper.UserName when the form loads.
            PathEdit.Text = MainMenuHelper.UserName
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so the form's captions are translated even if
            ' prefilling the path fails.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
End Class
