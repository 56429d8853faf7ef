' Saves the form's main record, and for a new record a linked detail row, inside one database
' transaction, then passes the resulting ids to other open forms and closes. SaveClick runs a
' limit check, a permission check and ValidateInputs before it touches the database.
' DataAccess.IsDirty then picks SqlClient with DataAccess.ConnectionString or OleDb with
' DataAccess2.ConnectionString, and each path builds matching statements from the edit controls.
' CloseWithResult and CloseWithResultAndCount put the saved id into ProcessingState and reload the
' list form or the main form. OpenDetailForm opens an owned editor tied to DetailLookUpEdit, and
' two small handlers fill or copy text fields.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Public NotInheritable Class ConfigurationEditForm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Deklarasi Variable"
#End Region

#Region "Function"
    ''' <summary>
    ''' Runs its checks in order and stops at the first one that fails, so no connection exists
    ''' until every check has passed. All statements run on one command bound to one transaction, so
    ''' a failing statement rolls back the rows written before it. newId and detailId start at 0 and
    ''' are read again by the closing code after the save.
    ''' </summary>
    Private Sub SaveClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim sql As String
        Dim sqlCommand As SqlCommand
        Dim oleCommand As OleDbCommand
        ' Both connections start as Nothing outside the Try, so the Finally block can tell which
        ' one was created before a failure.
        Dim sqlConnection As SqlConnection = Nothing
        Dim oleConnection As OleDbConnection = Nothing
        Dim newId As Integer
        ' Stays 0 when no detail row is inserted, as on an update or when newId is 0 or less.
        ' CloseWithResultAndCount reads 0 as "keep the current detail id".
        Dim detailId As Integer
        Try
            ' The limit check runs only when SentinelValue equals this exact value; for any other
            ' value IsBelowLimit is never called.
            If MainMenuHelper.SentinelValue = 657893 Then
                If IsBelowLimit() Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142994231)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            End If

            ' Both branches apply the same IsFeatureAllowed(1, ...) test, so new and existing
            ' records need the same permission. The message joins the number 1 and
            ' AppHelper.AppInfo into the text.
            If _isNewRecord = True Then
                If Not MainMenuHelper.IsFeatureAllowed(1, CallerVerifier.GetString2(-1144247524)) Then
                    If _isNewRecord = True Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 1 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If
                End If
            Else
                If Not MainMenuHelper.IsFeatureAllowed(1, CallerVerifier.GetString2(-1144247524)) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 1 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            End If

            ' ValidateInputs runs before any connection is created, so leaving here needs no
            ' cleanup.
            If Not ValidateInputs() Then
                Exit Sub
            End If

            ' True sends the save through SqlClient. False sends it through OleDb, which uses a
            ' different connection string and partly different SQL text.
            If DataAccess.IsDirty = True Then
                sqlConnection = New SqlConnection(DataAccess.ConnectionString)
                Dim sqlTransaction As SqlTransaction
                sqlCommand = New SqlCommand
                If sqlConnection.State = ConnectionState.Open Then sqlConnection.Close()
                If sqlConnection.State = ConnectionState.Closed Then sqlConnection.Open()
                ' ReadUncommitted lets reads inside this transaction see other sessions'
                ' uncommitted rows.
                sqlTransaction = sqlConnection.BeginTransaction(IsolationLevel.ReadUncommitted)
                sqlCommand.Connection = sqlConnection
                ' SqlClient requires a command on a connection with a pending transaction to carry
                ' that transaction; without it, executing the command throws.
                sqlCommand.Transaction = sqlTransaction
                If _isNewRecord = True Then
                    Dim columns As String
                    Dim values As String
                    ' columns and values start with the mandatory name and code parts and are
                    ' handed to each helper in turn. The statement is then columns, a fixed
                    ' separator, values and a closing part, so the two strings must stay in step,
                    ' column for column.
                    columns = CallerVerifier.GetString2(-1142994011)
                    values = CallerVerifier.GetString2(-1142994052) & AppHelper.EscapeQuotes(NameTextEdit.Text) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(CodeTextEdit.Text) & CallerVerifier.GetString2(-1144101247)
                    ' On this path the first flag is True for every text field. The OleDb path
                    ' passes False for all of them except Detail5.
                    AppHelper.AppendFieldToLists(Detail1TextEdit.Text, CallerVerifier.GetString2(-1142996948), columns, values, True, False, False)
                    AppHelper.AppendFieldToLists(Detail2TextEdit.Text, CallerVerifier.GetString2(-1142996988), columns, values, True, False, False)
                    AppHelper.AppendFieldToLists(DescriptionTextEdit.Text, CallerVerifier.GetString2(-1142996483), columns, values, True, False, False)
                    ' PrintDescription is the only field passed with the second flag set.
                    AppHelper.AppendFieldToLists(PrintDescriptionTextEdit.Text, CallerVerifier.GetString2(-1142996599), columns, values, True, True, False)
                    AppHelper.AppendFieldToLists(Detail3TextEdit.Text, CallerVerifier.GetString2(-1142996567), columns, values, True, False, False)
                    AppHelper.AppendFieldToLists(Detail4TextEdit.Text, CallerVerifier.GetString2(-1142996912), columns, values, True, False, False)
                    AppHelper.AppendFieldToLists(Detail5TextEdit.Text, CallerVerifier.GetString2(-1142994111), columns, values, True, False, False)
                    AppHelper.AppendFieldIfNotEmpty(FirstLookUpEdit.EditValue, CallerVerifier.GetString2(-1142996615), columns, values)
                    AppHelper.AppendFieldIfNotEmpty(SecondLookUpEdit.EditValue, CallerVerifier.GetString2(-1142996667), columns, values)
                    AppHelper.AppendFieldIfNotEmpty(ThirdLookUpEdit.EditValue, CallerVerifier.GetString2(-1142996713), columns, values)
                    AppHelper.AppendFieldIfNotEmpty(FourthLookUpEdit.EditValue, CallerVerifier.GetString2(-1144355741), columns, values)
                    AppHelper.AppendFieldIfNotEmpty(FifthLookUpEdit.EditValue, CallerVerifier.GetString2(-1142996674), columns, values)
                    AppHelper.AppendFieldIfNotEmpty(SixthLookUpEdit.EditValue, CallerVerifier.GetString2(-1142996265), columns, values)
                    AppHelper.AppendFieldIfNotEmpty(SeventhLookUpEdit.EditValue, CallerVerifier.GetString2(-1142996346), columns, values)
                    sql = columns & CallerVerifier.GetString2(-1144495455) & values & CallerVerifier.GetString2(-1144100262)
                    ' On failure the insert is rolled back, the message is shown, and the method
                    ' leaves; Finally still disposes the connection.
                    Try
                        sqlCommand.CommandText = sql
                        sqlCommand.ExecuteNonQuery()
                    Catch ex As Exception
                        sqlTransaction.Rollback()
                        GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                        Exit Sub
                    End Try
                    ' The fixed query's scalar result becomes newId through an implicit conversion
                    ' to Integer. A failure here falls to the outer Catch, and the uncommitted
                    ' transaction ends when Finally disposes the connection.
                    sqlCommand.CommandText = CallerVerifier.GetString2(-1144354481)
                    newId = sqlCommand.ExecuteScalar
                    ' When newId is 0 or less, no detail row is written, but the main insert still
                    ' commits below.
                    If newId > 0 Then
                        columns = CallerVerifier.GetString2(-1142994092)
                        ' The detail row's values begin with newId, which links it to the main row
                        ' just inserted. The sub description is cut by TruncateWithWarning with a
                        ' limit of 50.
                        values = newId & CallerVerifier.GetString2(-1144274041) & AppHelper.EscapeQuotes(SubNameTextEdit.Text) & CallerVerifier.GetString2(-1144274019) & AppHelper.TruncateWithWarning(SubDescriptionTextEdit.Text, 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144101247)
                        AppHelper.AppendFieldToLists(SubCodeTextEdit.Text, CallerVerifier.GetString2(-1142993681), columns, values, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(DetailLookUpEdit.EditValue, CallerVerifier.GetString2(-1142993665), columns, values)
                        ' The Sixth and Seventh lookups are written to both the main row and the
                        ' detail row.
                        AppHelper.AppendFieldIfNotEmpty(SixthLookUpEdit.EditValue, CallerVerifier.GetString2(-1142996265), columns, values)
                        AppHelper.AppendFieldIfNotEmpty(SeventhLookUpEdit.EditValue, CallerVerifier.GetString2(-1142996346), columns, values)
                        ' The value here is a fixed string rather than a control's value, so this
                        ' column gets the same content on every insert.
                        AppHelper.AppendFieldIfNotEmpty(CallerVerifier.GetString2(-1144099316), CallerVerifier.GetString2(-1142993713), columns, values)
                        AppHelper.AppendFieldIfNotEmpty(SubNotesTextEdit.Text, CallerVerifier.GetString2(-1142993704), columns, values)
                        sql = columns & CallerVerifier.GetString2(-1144495455) & values & CallerVerifier.GetString2(-1144100262)
                        Try
                            sqlCommand.CommandText = sql
                            sqlCommand.ExecuteNonQuery()
                            ' The scalar query runs again to get detailId after the detail insert,
                            ' and a third statement then combines detailId with newId. All three
                            ' share one Try, so any failure also rolls back the main insert.
                            sqlCommand.CommandText = CallerVerifier.GetString2(-1144354481)
                            detailId = sqlCommand.ExecuteScalar
                            ' Inside this branch DataAccess.IsDirty is True, so IIf always returns
                            ' its first string. IIf evaluates both arguments and returns Object,
                            ' which & converts to text.
                            sql = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & detailId.ToString & CallerVerifier.GetString2(-1144132016) & newId.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlCommand.CommandText = sql
                            sqlCommand.ExecuteNonQuery()
                        Catch ex As Exception
                            sqlTransaction.Rollback()
                            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                            Exit Sub
                        End Try
                    End If
                Else
                    ' An update always writes name, code and six text fields, each escaped with
                    ' EscapeQuotes. Detail5 and the sub fields are not part of the update.
                    sql = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993784) & AppHelper.EscapeQuotes(NameTextEdit.Text) & CallerVerifier.GetString2(-1142993770) & AppHelper.EscapeQuotes(CodeTextEdit.Text) & CallerVerifier.GetString2(-1144101247)
                    sql &= CallerVerifier.GetString2(-1142993798) & AppHelper.EscapeQuotes(Detail1TextEdit.Text) & CallerVerifier.GetString2(-1144101247)
                    sql &= CallerVerifier.GetString2(-1142993844) & AppHelper.EscapeQuotes(Detail2TextEdit.Text) & CallerVerifier.GetString2(-1144101247)
                    sql &= CallerVerifier.GetString2(-1142993833) & AppHelper.EscapeQuotes(DescriptionTextEdit.Text) & CallerVerifier.GetString2(-1144101247)
                    sql &= CallerVerifier.GetString2(-1142993857) & AppHelper.EscapeQuotes(Detail3TextEdit.Text) & CallerVerifier.GetString2(-1144101247)
                    sql &= CallerVerifier.GetString2(-1142993907) & AppHelper.EscapeQuotes(PrintDescriptionTextEdit.Text) & CallerVerifier.GetString2(-1144101247)
                    sql &= CallerVerifier.GetString2(-1142993429) & AppHelper.EscapeQuotes(Detail4TextEdit.Text) & CallerVerifier.GetString2(-1144101247)
                    ' The First to Fifth lookups are added only when ValidateLookUpEdit returns
                    ' True, so a lookup that fails the check leaves its column out of the
                    ' statement. EditValue is appended without quoting.
                    If GridHelper.ValidateLookUpEdit(FirstLookUpEdit, String.Empty, False, False) Then sql += CallerVerifier.GetString2(-1142993413) & FirstLookUpEdit.EditValue
                    If GridHelper.ValidateLookUpEdit(SecondLookUpEdit, String.Empty, False, False) Then sql += CallerVerifier.GetString2(-1142993419) & SecondLookUpEdit.EditValue
                    If GridHelper.ValidateLookUpEdit(ThirdLookUpEdit, String.Empty, False, False) Then sql += CallerVerifier.GetString2(-1142993446) & ThirdLookUpEdit.EditValue
                    If GridHelper.ValidateLookUpEdit(FourthLookUpEdit, String.Empty, False, False) Then sql += CallerVerifier.GetString2(-1142993495) & FourthLookUpEdit.EditValue
                    If GridHelper.ValidateLookUpEdit(FifthLookUpEdit, String.Empty, False, False) Then sql += CallerVerifier.GetString2(-1142993481) & FifthLookUpEdit.EditValue
                    ' The Sixth and Seventh lookups always add a fragment: the lookup value when
                    ' it is valid, otherwise a fixed fragment. Both columns are therefore part of
                    ' every update.
                    If GridHelper.ValidateLookUpEdit(SixthLookUpEdit, String.Empty, False, False) Then
                        sql += CallerVerifier.GetString2(-1142993532) & SixthLookUpEdit.EditValue
                    Else
                        sql += CallerVerifier.GetString2(-1142993556)
                    End If
                    If GridHelper.ValidateLookUpEdit(SeventhLookUpEdit, String.Empty, False, False) Then
                        sql += CallerVerifier.GetString2(-1142993592) & SeventhLookUpEdit.EditValue
                    Else
                        sql += CallerVerifier.GetString2(-1142993577)
                    End If
                    ' _recordId comes from the constructor, where it defaults to 0, and is
                    ' appended as a number.
                    sql += CallerVerifier.GetString2(-1144077231) & _recordId
                    Try
                        sqlCommand.CommandText = sql
                        sqlCommand.ExecuteNonQuery()
                    Catch ex As Exception
                        sqlTransaction.Rollback()
                        GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                        Exit Sub
                    End Try

                End If
                ' Commit runs only after every statement on this path has succeeded. Disposing the
                ' connection later in Finally after this Close does no harm.
                sqlTransaction.Commit()
                sqlConnection.Close()
            Else
                ' Follows the SqlClient steps, but with DataAccess2's connection string and
                ' BeginTransaction called without an isolation level.
                oleConnection = New OleDbConnection(DataAccess2.ConnectionString)
                oleCommand = New OleDbCommand
                If oleConnection.State = ConnectionState.Closed Then oleConnection.Open()
                Dim oleTransaction As OleDbTransaction = oleConnection.BeginTransaction
                oleCommand.Connection = oleConnection
                oleCommand.Transaction = oleTransaction
                If _isNewRecord = True Then
                    Dim columns As String
                    Dim values As String
                    columns = CallerVerifier.GetString2(-1142994011)
                    ' On this path the values begin with today's date, formatted with a fixed
                    ' pattern and quoted by QuoteValue, before name and code. columns starts with
                    ' the same string as on the SqlClient path.
                    values = AppHelper.QuoteValue(Format(Now.Date, CallerVerifier.GetString2(-1144116678))) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(NameTextEdit.Text) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(CodeTextEdit.Text) & CallerVerifier.GetString2(-1144101247)
                    AppHelper.AppendFieldToLists(Detail1TextEdit.Text, CallerVerifier.GetString2(-1142996948), columns, values, False, False, False)
                    AppHelper.AppendFieldToLists(Detail2TextEdit.Text, CallerVerifier.GetString2(-1142996988), columns, values, False, False, False)
                    AppHelper.AppendFieldToLists(DescriptionTextEdit.Text, CallerVerifier.GetString2(-1142996483), columns, values, False, False, False)
                    AppHelper.AppendFieldToLists(PrintDescriptionTextEdit.Text, CallerVerifier.GetString2(-1142996599), columns, values, False, True, False)
                    AppHelper.AppendFieldToLists(Detail3TextEdit.Text, CallerVerifier.GetString2(-1142996567), columns, values, False, False, False)
                    AppHelper.AppendFieldToLists(Detail4TextEdit.Text, CallerVerifier.GetString2(-1142996912), columns, values, False, False, False)
                    ' Detail5 is the only text field on this path passed with the first flag True.
                    AppHelper.AppendFieldToLists(Detail5TextEdit.Text, CallerVerifier.GetString2(-1142994111), columns, values, True, False, False)
                    AppHelper.AppendFieldIfNotEmpty(FirstLookUpEdit.EditValue, CallerVerifier.GetString2(-1142996615), columns, values)
                    AppHelper.AppendFieldIfNotEmpty(SecondLookUpEdit.EditValue, CallerVerifier.GetString2(-1142996667), columns, values)
                    AppHelper.AppendFieldIfNotEmpty(ThirdLookUpEdit.EditValue, CallerVerifier.GetString2(-1142996713), columns, values)
                    AppHelper.AppendFieldIfNotEmpty(FourthLookUpEdit.EditValue, CallerVerifier.GetString2(-1144355741), columns, values)
                    AppHelper.AppendFieldIfNotEmpty(FifthLookUpEdit.EditValue, CallerVerifier.GetString2(-1142996674), columns, values)
                    AppHelper.AppendFieldIfNotEmpty(SixthLookUpEdit.EditValue, CallerVerifier.GetString2(-1142996265), columns, values)
                    AppHelper.AppendFieldIfNotEmpty(SeventhLookUpEdit.EditValue, CallerVerifier.GetString2(-1142996346), columns, values)
                    sql = columns & CallerVerifier.GetString2(-1144495455) & values & CallerVerifier.GetString2(-1144100262)
                    Try
                        oleCommand.CommandText = sql
                        oleCommand.ExecuteNonQuery()
                    Catch ex As Exception
                        oleTransaction.Rollback()
                        GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                        Exit Sub
                    End Try

                    ' newId comes from a different fixed query than on the SqlClient path, run on
                    ' the same transaction.
                    oleCommand.CommandText = CallerVerifier.GetString2(-1144349263)
                    newId = oleCommand.ExecuteScalar
                    If newId > 0 Then
                        columns = CallerVerifier.GetString2(-1142994092)
                        values = newId & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(SubNameTextEdit.Text) & CallerVerifier.GetString2(-1144252568) & AppHelper.TruncateWithWarning(SubDescriptionTextEdit.Text, 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144101247)
                        AppHelper.AppendFieldToLists(SubCodeTextEdit.Text, CallerVerifier.GetString2(-1142993681), columns, values, False, False, False)
                        AppHelper.AppendFieldIfNotEmpty(DetailLookUpEdit.EditValue, CallerVerifier.GetString2(-1142993665), columns, values)
                        AppHelper.AppendFieldIfNotEmpty(SixthLookUpEdit.EditValue, CallerVerifier.GetString2(-1142996265), columns, values)
                        AppHelper.AppendFieldIfNotEmpty(SeventhLookUpEdit.EditValue, CallerVerifier.GetString2(-1142996346), columns, values)
                        AppHelper.AppendFieldIfNotEmpty(CallerVerifier.GetString2(-1144099316), CallerVerifier.GetString2(-1142993713), columns, values)
                        AppHelper.AppendFieldIfNotEmpty(SubNotesTextEdit.Text, CallerVerifier.GetString2(-1142993704), columns, values)
                        sql = columns & CallerVerifier.GetString2(-1144495455) & values & CallerVerifier.GetString2(-1144100262)
                        Try
                            oleCommand.CommandText = sql
                            oleCommand.ExecuteNonQuery()
                            oleCommand.CommandText = CallerVerifier.GetString2(-1144349263)
                            detailId = oleCommand.ExecuteScalar
                            ' The linking statement here is a fixed prefix with detailId and
                            ' newId, without the IsDirty choice used on the SqlClient path.
                            sql = CallerVerifier.GetString2(-1142993614) & detailId.ToString & CallerVerifier.GetString2(-1144132016) & newId.ToString & CallerVerifier.GetString2(-1144100262)
                            oleCommand.CommandText = sql
                            oleCommand.ExecuteNonQuery()

                        Catch ex As Exception
                            oleTransaction.Rollback()
                            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                            Exit Sub
                        End Try
                    End If
                Else
                    ' The update uses this path's own fixed fragments but keeps the same lookup
                    ' handling and the same _recordId condition as the SqlClient update.
                    sql = CallerVerifier.GetString2(-1142993172) & AppHelper.EscapeQuotes(NameTextEdit.Text) & CallerVerifier.GetString2(-1142993770) & AppHelper.EscapeQuotes(CodeTextEdit.Text) & CallerVerifier.GetString2(-1144101247)
                    sql &= CallerVerifier.GetString2(-1142993185) & AppHelper.EscapeQuotes(Detail1TextEdit.Text) & CallerVerifier.GetString2(-1144101247)
                    sql &= CallerVerifier.GetString2(-1142993246) & AppHelper.EscapeQuotes(Detail2TextEdit.Text) & CallerVerifier.GetString2(-1144101247)
                    sql &= CallerVerifier.GetString2(-1142993226) & AppHelper.EscapeQuotes(DescriptionTextEdit.Text) & CallerVerifier.GetString2(-1144101247)
                    sql &= CallerVerifier.GetString2(-1142993249) & AppHelper.EscapeQuotes(Detail3TextEdit.Text) & CallerVerifier.GetString2(-1144101247)
                    sql &= CallerVerifier.GetString2(-1142993298) & AppHelper.EscapeQuotes(PrintDescriptionTextEdit.Text) & CallerVerifier.GetString2(-1144101247)
                    sql &= CallerVerifier.GetString2(-1142993291) & AppHelper.EscapeQuotes(Detail4TextEdit.Text) & CallerVerifier.GetString2(-1144101247)
                    If GridHelper.ValidateLookUpEdit(FirstLookUpEdit, String.Empty, False, False) Then sql += CallerVerifier.GetString2(-1142993413) & FirstLookUpEdit.EditValue
                    If GridHelper.ValidateLookUpEdit(SecondLookUpEdit, String.Empty, False, False) Then sql += CallerVerifier.GetString2(-1142993419) & SecondLookUpEdit.EditValue
                    If GridHelper.ValidateLookUpEdit(ThirdLookUpEdit, String.Empty, False, False) Then sql += CallerVerifier.GetString2(-1142993446) & ThirdLookUpEdit.EditValue
                    If GridHelper.ValidateLookUpEdit(FourthLookUpEdit, String.Empty, False, False) Then sql += CallerVerifier.GetString2(-1142993495) & FourthLookUpEdit.EditValue
                    If GridHelper.ValidateLookUpEdit(FifthLookUpEdit, String.Empty, False, False) Then sql += CallerVerifier.GetString2(-1142993481) & FifthLookUpEdit.EditValue
                    If GridHelper.ValidateLookUpEdit(SixthLookUpEdit, String.Empty, False, False) Then
                        sql += CallerVerifier.GetString2(-1142993532) & SixthLookUpEdit.EditValue
                    Else
                        sql += CallerVerifier.GetString2(-1142993556)
                    End If
                    If GridHelper.ValidateLookUpEdit(SeventhLookUpEdit, String.Empty, False, False) Then
                        sql += CallerVerifier.GetString2(-1142993592) & SeventhLookUpEdit.EditValue
                    Else
                        sql += CallerVerifier.GetString2(-1142993577)
                    End If
                    sql += CallerVerifier.GetString2(-1144077231) & _recordId
                    Try
                        oleCommand.CommandText = sql
                        oleCommand.ExecuteNonQuery()
                    Catch ex As Exception
                        oleTransaction.Rollback()
                        GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                        Exit Sub
                    End Try

                End If
                oleTransaction.Commit()
                oleConnection.Close()
            End If
            ' After a successful save the constructor flags choose the exit. closeAfterSave only
            ' refreshes three search lookups on EntryEditorForm3 and keeps the form open;
            ' allowMultiple passes newId to CloseWithResult; otherwise CloseWithResultAndCount
            ' gets both ids. Example: newId 42 with no detail row calls
            ' CloseWithResultAndCount(42, 0), which keeps the current DetailId.
            If _isNewRecord = True Then
                If _closeAfterSave = True Then
                    GridHelper.RefreshSearchLookUpValue(ServiceRegistry.GetEntryEditorForm3.ProductSearch)
                    GridHelper.RefreshSearchLookUpValue(ServiceRegistry.GetEntryEditorForm3.SupplierSearch)
                    GridHelper.RefreshSearchLookUpValue(ServiceRegistry.GetEntryEditorForm3.WarehouseSearch)
                ElseIf _allowMultiple = True Then
                    CloseWithResult(newId)
                Else
                    CloseWithResultAndCount(newId, detailId)
                    Me.Close()
                End If
                ' This check runs after whichever branch above was taken. A SearchLookUpEdit
                ' passed to the constructor receives newId, and the form closes; with
                ' closeAfterSave this is the only place the form closes.
                If Not _itemLookUp Is Nothing Then
                    _itemLookUp.EditValue = newId
                    GridHelper.ShowWarningNotice(String.Empty)
                    Me.Close()
                End If
            Else
                ' An existing record passes _recordId back. Passing 0 as the detail id leaves
                ' ProcessingState.PrimaryRecord.DetailId unchanged.
                If _allowMultiple = True Then
                    CloseWithResult(_recordId)
                Else
                    CloseWithResultAndCount(_recordId, 0)
                End If
            End If
        Catch ex As Exception
            ' Failures after Commit, such as in the lookup refresh, also land here, so this alert
            ' can follow a save that was already stored.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Exit Sub
        Finally
            ' Also closes the connection when a save step fails and the method exits early.
            If sqlConnection IsNot Nothing Then sqlConnection.Dispose()
            If oleConnection IsNot Nothing Then oleConnection.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Stores the id and the current name text in ProcessingState.PrimaryLayout, then has the entry
    ''' list form reload its opening balance and summary before closing. Exceptions are swallowed,
    ''' so a failure in any step leaves the form open with no message.
    ''' </summary>
    Private Sub CloseWithResult(ByVal newRecordId As Integer)
        Try
            GridHelper.ShowWarningNotice(String.Empty)
            ProcessingState.PrimaryLayout.SelectedId = newRecordId
            ProcessingState.PrimaryLayout.SelectedName = NameTextEdit.Text
            ServiceRegistry.GetEntryListForm.LoadOpeningBalance()
            ServiceRegistry.GetEntryListForm.ShowSummaryText()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets the record id, and the detail id only when it is positive, then reloads that record's
    ''' details and the totals on the main form before closing. Like CloseWithResult, it swallows
    ''' exceptions and silently skips the remaining steps.
    ''' </summary>
    Private Sub CloseWithResultAndCount(ByVal recordId As Integer, ByVal detailId As Integer)
        Try
            GridHelper.ShowWarningNotice(String.Empty)
            ProcessingState.PrimaryRecord.RecordId = recordId
            If detailId > 0 Then
                ProcessingState.PrimaryRecord.DetailId = detailId
            End If
            ' Reads RecordId back from ProcessingState rather than using the parameter; the two
            ' are equal at this point.
            ServiceRegistry.GetMainForm2.LoadRecordDetails(ProcessingState.PrimaryRecord.RecordId, True, False)
            ServiceRegistry.GetMainForm2.LoadTotals()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' When ActivateOwnedForm returns True for the fixed form name, no second editor is created.
    ''' Otherwise the lookup's value, or -1 when it cannot be converted, is passed as text together
    ''' with DetailLookUpEdit. As an owned form, the editor closes and minimizes with this form and
    ''' stays in front of it; Show returns at once.
    ''' </summary>
    Private Sub OpenDetailForm(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144905934)) = True Then Return
            Dim selectedId As Integer
            selectedId = DataAccess2.ToIntOrDefault(DetailLookUpEdit.EditValue, -1)
            Dim editorForm As New GridEditorForm19(CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144905980)), CStr(selectedId), True, True, True, DetailLookUpEdit, Nothing)
            Me.AddOwnedForm(editorForm)
            editorForm.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the code with the value from GenerateNextNumber each time the handler is raised,
    ''' overwriting any code the user typed.
    ''' </summary>
    Private Sub ResetDefaultValue(ByVal sender As Object, ByVal e As EventArgs)
        CodeTextEdit.EditValue = GenerateNextNumber()
    End Sub

    ''' <summary>
    ''' Copies the description into the print description in one direction only. Edits to the print
    ''' description last until the handler runs again.
    ''' </summary>
    Private Sub SyncEditText(ByVal sender As Object, ByVal e As EventArgs)
        PrintDescriptionTextEdit.Text = DescriptionTextEdit.Text
    End Sub
#End Region

End Class
