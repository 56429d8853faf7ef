' Edits HTML content in a rich editor, mirrors it into a plain memo and a browser preview, and on
' submit either writes it to a database row or hands it back to a caller's memo or grid cell. The
' memo is the shared state: RefreshPreviews refills it from the editor's full range and
' SaveContent reads it, so a save reflects the editor only as of the last refresh. SetContent
' seeds all three views at once. Editor events (key up, leave, validation) keep the memo current
' before the submit button is clicked.
Partial Public NotInheritable Class DocumentEditorForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub SaveContent(sender As Object, e As EventArgs) Handles SubmitButton.Click
        Try
            If _statusText.Length > 0 Then
                Dim cmd As SqlClient.SqlCommand
                Dim cmdOLE As OleDb.OleDbCommand
                Dim conn As SqlClient.SqlConnection
                Dim connOLE As OleDb.OleDbConnection
                Dim sqlTran As SqlClient.SqlTransaction
                Dim OleDbTran As OleDb.OleDbTransaction
                Dim affectedRow As Integer = 0
                ' DataAccess.IsDirty picks between the SqlClient connection and the OleDb
                ' connection from DataAccess2; both branches run the same UPDATE text.
                If DataAccess.IsDirty Then
                    conn = New SqlClient.SqlConnection(DataAccess.ConnectionString)
                    cmd = New SqlClient.SqlCommand
                    If conn.State = ConnectionState.Closed Then
                        conn.Open()
                    End If
                    ' The update runs inside a transaction so it is kept only when exactly one row
                    ' changes.
                    sqlTran = conn.BeginTransaction
                    cmd.Connection = conn
                    cmd.Transaction = sqlTran
                    Try
                        _commandText = "UPDATE " & _statusText & " SET " & _fieldName & "=@FileSourceHTML " & _fileFilter
                        cmd.CommandText = _commandText
                        cmd.Parameters.Add("@ID", SqlDbType.Int)
                        ' A size of -1 maps to varchar(max), so long HTML is not truncated by the
                        ' parameter.
                        cmd.Parameters.Add("@FileSourceHTML", SqlDbType.VarChar, -1)
                        cmd.Parameters("@ID").Value = _keyHandle
                        cmd.Parameters("@FileSourceHTML").Value = notesMemo.Text
                        affectedRow = cmd.ExecuteNonQuery

                        ' Zero or several affected rows skip Commit; the Finally block then
                        ' disposes the uncommitted transaction, which rolls it back.
                        If affectedRow = 1 Then
                            sqlTran.Commit()
                            GridHelper.ShowWarningNotice(String.Empty)
                        Else
                            GridHelper.ShowTimedAlert(dil.Resources.msgSaveError, 10000)
                            Exit Sub
                        End If
                    Catch ex As Exception
                        sqlTran.Rollback()
                        DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString)
                        Exit Sub
                    Finally
                        ' Finally runs on every Exit Sub as well, so the connection is closed on
                        ' success, row-count failure and exception alike.
                        conn.Close()
                        conn.Dispose()
                        cmd.Dispose()
                        cmd = Nothing
                        sqlTran.Dispose()
                        sqlTran = Nothing
                    End Try
                Else
                    connOLE = New OleDb.OleDbConnection(DataAccess2.ConnectionString)
                    cmdOLE = New OleDb.OleDbCommand
                    If connOLE.State = ConnectionState.Closed Then
                        connOLE.Open()
                    End If
                    OleDbTran = connOLE.BeginTransaction
                    cmdOLE.Connection = connOLE
                    cmdOLE.Transaction = OleDbTran
                    Try
                        _commandText = "UPDATE " & _statusText & " SET " & _fieldName & "=@FileSourceHTML " & _fileFilter
                        cmdOLE.CommandText = _commandText
                        ' OleDb binds parameters by position, not by name, so the HTML value is
                        ' added first to match its placeholder in the SET clause, ahead of the @ID
                        ' used later in the filter.
                        cmdOLE.Parameters.Add("@FileSourceHTML", OleDb.OleDbType.LongVarWChar)
                        cmdOLE.Parameters.Add("@ID", OleDb.OleDbType.Integer)
                        cmdOLE.Parameters("@FileSourceHTML").Value = notesMemo.Text
                        cmdOLE.Parameters("@ID").Value = _keyHandle
                        affectedRow = cmdOLE.ExecuteNonQuery
                        If affectedRow = 1 Then
                            OleDbTran.Commit()
                            GridHelper.ShowWarningNotice(String.Empty)
                        Else
                            GridHelper.ShowTimedAlert(dil.Resources.msgSaveError, 10000)
                            Exit Sub
                        End If
                    Catch ex As Exception
                        OleDbTran.Rollback()
                        DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString)
                        Exit Sub
                    Finally
                        connOLE.Close()
                        connOLE.Dispose()
                        cmdOLE.Dispose()
                        cmdOLE = Nothing
                        OleDbTran.Dispose()
                        OleDbTran = Nothing
                    End Try
                End If
            Else
                ' Without a table name the text is pushed back to whichever target is set: the
                ' caller's memo, the grid cell at _rowHandle in column _columnName, or both; with
                ' neither set nothing is stored but the form still closes.
                If Not _memoEdit Is Nothing Then
                    _memoEdit.Text = notesMemo.Text
                End If
                If Not _gridView Is Nothing Then
                    _gridView.SetRowCellValue(_rowHandle, _gridView.Columns(_columnName), notesMemo.Text)
                End If
            End If
            ' A failed save leaves the sub early, so the window stays open with the edits. An
            ' exception reaching the outer Catch also keeps the window open.
            Me.Close()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Exceptions are swallowed, so a failure part-way leaves earlier assignments in place, for
    ''' example the memo updated while the editor keeps its old document.
    ''' </summary>
    Public Sub SetContent(html As String)
        Try
            notesMemo.Text = html
            PreviewBrowser.DocumentText = notesMemo.Text
            DocumentEditor.Document.HtmlText = html
        Catch

        End Try
    End Sub

    Private Sub RefreshPreviews(sender As Object, e As EventArgs)
        Try
            ' Exports the editor's whole range as HTML; this memo text is exactly what SaveContent
            ' stores.
            notesMemo.Text = DocumentEditor.Document.GetHtmlText(DocumentEditor.Document.Range, Nothing)
            PreviewBrowser.DocumentText = DocumentEditor.Document.GetHtmlText(DocumentEditor.Document.Range, Nothing)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Passes Nothing because RefreshPreviews ignores sender and e.
    ''' </summary>
    Private Sub OnDocumentChanged(sender As Object, e As EventArgs)
        RefreshPreviews(Nothing, Nothing)
    End Sub

    Private Sub OnViewActivated(sender As Object, e As EventArgs)
        RefreshPreviews(Nothing, Nothing)
    End Sub

    Private Sub OnEditorLeave(sender As Object, e As EventArgs) Handles DocumentEditor.Leave
        RefreshPreviews(Nothing, Nothing)
    End Sub

    Private Sub OpenSecondaryForm(sender As Object, e As EventArgs) Handles btnQRResim.Click
        Try
            ' A new DataSearchForm is created only when the launcher reports it did not activate
            ' one; owning it makes it minimize and close along with this form.
            If Not FormLauncher.ActivateOwnedForm(Me, btnQRResim.Name) Then
                Dim fFrm As New DataSearchForm()
                Me.AddOwnedForm(fFrm)
                fFrm.Show()
            End If
        Catch

        End Try
    End Sub

    Private Sub ExportPdf(sender As Object, e As EventArgs)
        Dim sFileName As String = String.Empty
        Try
            ' An empty returned path skips the export and opening the file.
            sFileName = AppHelper.ShowSaveFileDialog(FileTypes.PDF, String.Empty)
            If sFileName.Length > 0 Then
                DocumentEditor.ExportToPdf(sFileName)
                AppHelper.OpenFileWithSplash(sFileName)
            End If
        Catch ex As Exception
            ' The exception text is appended directly to the resource message with no separator.
            GridHelper.ShowTimedAlert(dil.Resources.msgSaveError & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnTabPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles TabControl.SelectedPageChanged
        Try
            If Not e.Page Is Nothing Then
                ' Only switching to the second tab rebuilds the preview, and the memo is left
                ' untouched.
                If e.Page.Name = SecondTabPage.Name Then
                    PreviewBrowser.DocumentText = DocumentEditor.Document.GetHtmlText(DocumentEditor.Document.Range, Nothing)
                End If
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Runs on every key release, so the full HTML is regenerated twice per keystroke and the cost
    ''' grows with the document size.
    ''' </summary>
    Private Sub OnEditorKeyUp(sender As Object, e As EventArgs) Handles DocumentEditor.KeyUp
        RefreshPreviews(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Validation refreshes the memo once more before focus moves on, for example to the submit
    ''' button.
    ''' </summary>
    Private Sub OnEditorValidated(sender As Object, e As EventArgs) Handles DocumentEditor.Validated
        RefreshPreviews(Nothing, Nothing)
    End Sub
End Class
