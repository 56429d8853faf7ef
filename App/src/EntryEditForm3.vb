' Edits one record's lookup value and four text fields, loading them from the database when the
' form opens and sending them back as a single command string on save. Load binds the lookup, then
' reads only the first row through either a SqlClient or an OleDb reader, depending on
' DataAccess.IsDirty. Load and Save both write the shared DataAccess.ControlTypeName, so its value
' depends on which of them ran last. The editor buttons open a new owned form only when
' FormLauncher reports no active one for the given key.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class EntryEditForm3
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub CloseItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles CloseItem.ItemClick
        Me.Close()
    End Sub
    Private Sub SaveItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles SaveItem.ItemClick
        Try
            ' The lookup value is kept in the shared ControlTypeName and then appended straight
            ' after the command name with no separator, so any separator must come from the value
            ' itself.
            DataAccess.ControlTypeName = AppHelper.GetLookUpValueOrNull(RecordLookUp, True)

            ' Each field goes through EscapeQuotes before being placed between single quotes, in
            ' the order DetailEdit, LowerEdit, UpperEdit, NotesEdit as CustomerName, BankName,
            ' BankAccountNo, BankAccountName.
            Dim sql As String = "ReceivableAdd" + DataAccess.ControlTypeName + ", CustomerName='" + AppHelper.EscapeQuotes(DetailEdit.Text) + "',BankName='" + AppHelper.EscapeQuotes(LowerEdit.Text) + "',BankAccountNo='" + AppHelper.EscapeQuotes(UpperEdit.Text) + "',BankAccountName='" + AppHelper.EscapeQuotes(NotesEdit.Text) + "'"
            Dim message As String = String.Empty
            Dim affected As Integer = 0
            ' The returned message and affected count are not checked afterwards, so a save counts
            ' as successful unless an exception reaches the Catch.
            DataAccess2.ExecuteNonQueryWithProgress(sql, message, affected, 30)

            GridHelper.ShowWarningNotice(String.Empty)

            ' Both DatabaseHelper paths are re-read after every save, so any code reading them
            ' later sees the values from this point.
            DatabaseHelper.FileBrowseFolder = DataAccess2.ExecuteScalarString("ReceivableEmp")
            DatabaseHelper.FilePathPrefix = DataAccess2.ExecuteScalarString("ReceivableCat")

            WooCommerceSync.LoadMetaKeys(NotesEdit.Text)

            RemoteSync.RefreshCurrent()
        Catch ex As Exception
            ' An exception at any step skips the remaining steps, and steps that already ran are
            ' not undone.
            GridHelper.ShowTimedAlert("Draft failed : " + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub TrimLowerButton_Click(sender As Object, e As EventArgs) Handles TrimLowerButton.Click
        ' The current text is passed in as the starting value and replaced by whatever the browse
        ' returns.
        LowerEdit.Text = AppHelper.BrowseForFolderUntilValid(LowerEdit.Text)
    End Sub
    Private Sub TrimUpperButton_Click(sender As Object, e As EventArgs) Handles TrimUpperButton.Click
        UpperEdit.Text = AppHelper.BrowseForFolderUntilValid(UpperEdit.Text)
    End Sub
    Private Sub OpenHostButton_Click(sender As Object, e As EventArgs) Handles OpenHostButton.Click
        AppHost.AppHost.GetReferenceGroupForm().Show(Me)
    End Sub
    Private Sub ApplyButton_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click
        Try
            ' Any failure is discarded silently, including the conversion failure when no record
            ' is selected, so the button then shows nothing.
            DatabaseHelper.TestConnection(DatabaseHelper.BuildRecordText(CInt(RecordLookUp.EditValue), String.Empty), True)
        Catch

        End Try
    End Sub
    Private Sub FillDetailButton_Click(sender As Object, e As EventArgs) Handles FillDetailButton.Click
        DetailEdit.Text = "Company"
    End Sub
    Private Sub EditDetailsButton_Click(sender As Object, e As EventArgs) Handles EditDetailsButton.Click
        ' A new editor is created only when activation returns False, and it is made owned by this
        ' form so FormLauncher can find it on later clicks.
        If Not FormLauncher.ActivateOwnedForm(Me, "nuc") Then
            Dim frm As New RecordEditorForm17("nud", String.Empty, "nue", True, True, True, Nothing)
            Me.AddOwnedForm(frm)
            frm.Show()
        End If
    End Sub
    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        If Not FormLauncher.ActivateOwnedForm(Me, "anx") Then
            Dim frm As New RecordEditorForm11("nud", String.Empty, "nue", True, True, True, Nothing)
            Me.AddOwnedForm(frm)
            frm.Show()
        End If
    End Sub
    Private Sub EntryEditForm3_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.RecordLookUp.Tag = "Pilih"
            ' The lookup is bound before the row is read, so the EditValue assigned below can
            ' match a loaded item.
            GridHelper.BindLookUpFromFile(RecordLookUp, Me.RecordLookUp.Tag, "nud", "Cabang", String.Empty, False, 12)

            DataAccess.ControlTypeName = "CMS_EmployeeSelInternal"
            ' Both branches read the same five columns from the first row only, and an empty
            ' result leaves the fields unchanged.
            If DataAccess.IsDirty Then
                Dim reader As Data.SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)

                If reader.HasRows Then
                    reader.Read()
                    ' A null or empty column clears the selection with DBNull instead of keeping
                    ' the previous value.
                    If AppHelper.IsNullOrEmptyValue(reader("RecordLookUp")) Then
                        RecordLookUp.EditValue = DBNull.Value
                    Else
                        RecordLookUp.EditValue = reader("RecordLookUp")
                    End If
                    DetailEdit.Text = AppHelper.ToStringOrEmpty(reader("DetailEdit"))
                    LowerEdit.Text = AppHelper.ToStringOrEmpty(reader("LowerText"))
                    UpperEdit.Text = AppHelper.ToStringOrEmpty(reader("UpperText"))
                    NotesEdit.Text = AppHelper.ToStringOrEmpty(reader("NotesEdit"))
                End If
                reader.Close()
                reader = Nothing
            Else
                Dim oleReader As OleDb.OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If oleReader.HasRows Then
                    oleReader.Read()
                    If AppHelper.IsNullOrEmptyValue(oleReader("RecordLookUp")) Then
                        RecordLookUp.EditValue = DBNull.Value
                    Else
                        RecordLookUp.EditValue = oleReader("RecordLookUp")
                    End If
                    DetailEdit.Text = AppHelper.ToStringOrEmpty(oleReader("DetailEdit"))
                    LowerEdit.Text = AppHelper.ToStringOrEmpty(oleReader("LowerText"))
                    UpperEdit.Text = AppHelper.ToStringOrEmpty(oleReader("UpperText"))
                    NotesEdit.Text = AppHelper.ToStringOrEmpty(oleReader("NotesEdit"))
                End If
                oleReader.Close()
                oleReader = Nothing
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation runs in Finally, so captions are translated even when loading failed.
            TranslationModule.TranslateForm(Me, MainBarManager, Nothing)
        End Try
    End Sub
    Private Sub RecordLookUp_EditValueChanged(sender As Object, e As EventArgs) Handles RecordLookUp.EditValueChanged
        Try
            ' Assigning EditValue during Load also triggers this handler, and the CInt conversion
            ' of DBNull fails silently, so the caption then stays unchanged.
            RemoteSync.UpdateMenuCaption(CInt(RecordLookUp.EditValue))
        Catch

        End Try
    End Sub
End Class
