' Lets the user choose a base folder and, after confirming, creates one subfolder beneath it for
' each row of Cf_CliEntry except the row whose id is 1. On load the path box is filled from a
' settings row read through DataAccess2, and the form is then translated. Creation reads the rows
' through SqlClient via DataAccess when DataAccess.IsDirty is True, and otherwise through OleDb
' via DataAccess2. Errors during creation are shown in a message box.
Imports System.IO
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public NotInheritable Class FolderCreateForm

    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        ' The browse helper starts from the current text, and whatever it returns replaces the
        ' path.
        PathEdit.Text = AppHelper.BrowseForFolderUntilValid(PathEdit.Text)
    End Sub

    Private Sub CreateButton_Click(sender As Object, e As EventArgs) Handles CreateButton.Click
        Try
            ' Nothing is queried unless the base folder already exists, because subfolders are
            ' only created beneath it.
            If Directory.Exists(PathEdit.Text) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("U2hvdyBldmVyeSB0aGluZyBmYWlsZWQ="), TranslationModule.Translate("K01lTWFuYWdlKw=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Button2 makes No the default choice; only Yes goes on, and No or Cancel do nothing.
            Dim Ask As DialogResult = XtraMessageBox.Show(TranslationModule.Translate("QXJlIHlvdSBzdXJlIHRvIHNob3cgZXZlcnkgb3V0bGV0IGRvY3VtZW50IGdyb3VwIGZvbGRlciA/"), TranslationModule.Translate("K01lTWFuYWdlKw=="), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If Ask = Windows.Forms.DialogResult.Yes Then
                Dim main_path As String
                Dim group_name As String
                ' Both branches run the same query and the same loop; only the data provider
                ' differs.
                If DataAccess.IsDirty = True Then
                    Dim sQuery As String = "SELECT Clm_CliEntryCode, Clm_CliEntryName from Cf_CliEntry where Cfa_CliEntryId<>1 order by Clm_CliEntryName"
                    Dim reader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sQuery, True)
                    Try
                        If reader.HasRows = True Then
                            Do While reader.Read = True
                                ' Each name is converted and normalized before it is joined to the
                                ' base path, so two rows that end with the same name give one
                                ' folder.
                                group_name = AppHelper.NormalizeKeyName(CharacterMapper.ConvertWithLookahead(CStr(reader.Item("Clm_CliEntryName"))))
                                main_path = AppHelper.CombinePathSegments(PathEdit.Text, group_name)
                                ' Folders that already exist are skipped, so running this again
                                ' only adds the missing ones.
                                If Directory.Exists(main_path) = False Then
                                    My.Computer.FileSystem.CreateDirectory(main_path)
                                End If
                            Loop
                        End If
                    Finally
                        ' Finally closes the reader even when a folder creation throws, before the
                        ' outer Catch reports the error.
                        reader.Close()
                        reader = Nothing
                    End Try
                Else
                    Dim sQuery As String = "SELECT Clm_CliEntryCode, Clm_CliEntryName from Cf_CliEntry where Cfa_CliEntryId<>1 order by Clm_CliEntryName"
                    Dim reader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sQuery, True)
                    Try
                        If reader.HasRows = True Then
                            Do While reader.Read = True
                                group_name = AppHelper.NormalizeKeyName(CharacterMapper.ConvertWithLookahead(CStr(reader.Item("Clm_CliEntryName"))))
                                main_path = AppHelper.CombinePathSegments(PathEdit.Text, group_name)
                                If Directory.Exists(main_path) = False Then
                                    My.Computer.FileSystem.CreateDirectory(main_path)
                                End If
                            Loop
                        End If
                    Finally
                        reader.Close()
                        reader = Nothing
                    End Try
                End If
                ' This appears only after every row is handled; a mid-loop failure keeps the
                ' folders already made and shows the error instead.
                XtraMessageBox.Show(TranslationModule.Translate("T3BlcmF0aW9uIGNvbXBsZXRlZCBzdWNjZXNzZnVsbHk="), TranslationModule.Translate("K01lTWFuYWdlKw=="), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("K01lTWFuYWdlKw=="), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub OLEFindmanager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Try
                ' The path is prefilled from the St_Stg row with Cfa_StgId 1, always through
                ' DataAccess2 whatever IsDirty says.
                PathEdit.Text = DataAccess2.ExecuteScalarString("Select Clm_StgValueName as name from St_Stg where Cfa_StgId=1")
            Catch ex As Exception
                ' A failed read only raises a timed alert, with 10000 passed as its duration, and
                ' leaves the path unchanged.
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            ' Finally makes the form translation run whether or not the settings read succeeded.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

End Class
