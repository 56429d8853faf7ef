' Copies an existing record and its line rows into a new record inside one database transaction,
' then optionally links, fills in and opens the new record on the form. The handler validates
' input, asks for confirmation, loads the source lines into a DataTable and looks up the item and
' owner kinds before any connection is opened. DataAccess.IsDirty chooses between two parallel
' paths: SqlClient on DataAccess.ConnectionString or OleDb on DataAccess2.ConnectionString. Each
' path runs its lookups, inserts a header, reads a scalar into _loadCount, and uses that value as
' the new record's key for the line inserts and every later statement before committing. The form
' fields _recordId, _pendingCount, _matchCount and _loadCount carry values between this handler
' and the rest of the form.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class RecordEditorForm15
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Click handler for the copy action. It returns nothing; its results are the committed rows,
    ''' the updated form controls and _loadCount. Failures inside a transaction roll back and show a
    ''' message box, and any other failure becomes a timed alert.
    ''' </summary>
    Private Sub CopyButtonClick(sender As Object, e As EventArgs)
        Dim sql As String
        Dim command As SqlCommand
        Dim oleCommand As OleDbCommand
        Dim priceColumn As String
        Dim nextNumber As Integer
        Dim needsSave, usesNumbering As Boolean
        Dim accountId As Integer
        Dim connection As SqlConnection
        Dim oleConnection As OleDbConnection
        Dim ownerKind As Byte
        Dim itemKind As Integer
        Try
            ' When the shared MainMenuHelper.SentinelValue holds this fixed number, the handler
            ' shows an error box and stops before validating, prompting or touching the database.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144099471)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Exit Sub
            End If
            ' A failed ValidateInput ends the handler before the confirmation prompt, so nothing
            ' is read or written.
            If Not ValidateInput() Then Exit Sub
            ' _pendingCount is captured before the prompt and is later embedded as the first value
            ' of the header insert. An EditValue that cannot convert to Integer throws into the
            ' outer handler.
            _pendingCount = CInt(RegionSearchLookUp().EditValue)
            ' Only Yes continues. No and Cancel both skip to the end of the method without any
            ' database work.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143767654)), TranslationModule.Translate(CallerVerifier.GetString2(-1144511839)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                ' These resets matter because nextNumber is written into the header even when
                ' numbering is off. In that case it stays 0.
                ownerKind = 0
                priceColumn = String.Empty
                itemKind = 0
                nextNumber = 0
                Dim ownerCode As String
                ' The source lines are read by _recordId outside the later transaction, so the
                ' copy uses the rows as they were at this moment.
                Dim sourceLines As DataTable = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1143767359) & _recordId.ToString() & CallerVerifier.GetString2(-1144100262), CallerVerifier.GetString2(-1144212402))
                ' With no source lines the handler informs the user and stops while no connection
                ' or transaction exists yet.
                If sourceLines.Rows.Count = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143767579)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Exit Sub
                End If
                needsSave = False
                Dim defaultId As Integer
                Dim transaction As SqlTransaction
                Dim oleTransaction As OleDbTransaction
                ' Both settings are read once here and embedded as quoted text in the header
                ' insert of either branch.
                Dim firstSetting As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355584))
                Dim secondSetting As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355564))
                itemKind = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143767372), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143028034) & ItemSearchLookUp().EditValue.ToString())
                ' CByte throws for a result outside 0 to 255, which sends control to the outer
                ' handler before any transaction is opened.
                ownerKind = CByte(DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143767398), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143767403) & OwnerLookUp().EditValue.ToString() & CallerVerifier.GetString2(-1144100262)))
                ' Picks which source column supplies the line price in the SqlClient branch. For
                ' example, itemKind 0 with ownerKind 3 takes the third column, and itemKind 0 with
                ' ownerKind 5 falls back to the same column as ownerKind 2. An itemKind other than
                ' 0, 1 or 2 leaves priceColumn empty, and indexing a DataRow by an unknown column
                ' name throws during the line loop.
                If itemKind = 0 Then
                    If ownerKind = 1 Then
                        priceColumn = CallerVerifier.GetString2(-1144212218)
                    ElseIf ownerKind = 2 Then
                        priceColumn = CallerVerifier.GetString2(-1144212035)
                    ElseIf ownerKind = 3 Then
                        priceColumn = CallerVerifier.GetString2(-1144211865)
                    Else
                        priceColumn = CallerVerifier.GetString2(-1144212035)
                    End If
                ElseIf itemKind = 1 Then
                    priceColumn = CallerVerifier.GetString2(-1144212035)
                ElseIf itemKind = 2 Then
                    priceColumn = CallerVerifier.GetString2(-1144212218)
                End If

                ' IsDirty selects the SqlClient path. Otherwise the OleDb path runs the same
                ' sequence against DataAccess2.
                If DataAccess.IsDirty Then
                    connection = New SqlConnection(DataAccess.ConnectionString)
                    command = New SqlCommand()
                    If connection.State = ConnectionState.Closed Then connection.Open()
                    ' The command is bound to this transaction, so every statement below commits
                    ' or rolls back as a single unit.
                    transaction = connection.BeginTransaction()
                    command.Connection = connection
                    command.Transaction = transaction
                    Try
                        sql = CallerVerifier.GetString2(-1144355073) & OwnerLookUp().EditValue.ToString() & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        ' ExecuteScalar returns Nothing when no row matches, and CInt(Nothing) is
                        ' 0. This triggers the fallback on the next line, where the owner's own id
                        ' serves as the account id.
                        accountId = CInt(command.ExecuteScalar())
                        If accountId = 0 Then accountId = CInt(OwnerLookUp().EditValue)
                        sql = CallerVerifier.GetString2(-1144355187) & OwnerLookUp().EditValue.ToString() & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        ownerCode = CStr(command.ExecuteScalar())
                        sql = CallerVerifier.GetString2(-1144511328) & accountId.ToString() & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        ' CBool(Nothing) is False, so an account with no row behaves as one
                        ' without numbering.
                        usesNumbering = CBool(command.ExecuteScalar())
                        If usesNumbering Then
                            sql = CallerVerifier.GetString2(-1144511385) & accountId.ToString() & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = sql
                            ' The stored counter is read and incremented. For example, a stored 41
                            ' gives 42, which goes into the header and is written back after the
                            ' lines are inserted.
                            nextNumber = CInt(command.ExecuteScalar())
                            nextNumber = nextNumber + 1
                        End If
                        sql = CallerVerifier.GetString2(-1144354850) & accountId.ToString() & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        ' A zero result is replaced in the header insert by a fixed literal
                        ' instead of the number.
                        defaultId = CInt(command.ExecuteScalar())
                        Dim parentValue As String
                        ' When the parent lookup fails validation, a fixed literal stands in for
                        ' its value. The OleDb branch skips this check and embeds EditValue
                        ' directly.
                        If GridHelper.ValidateLookUpEdit(ParentLookUp(), String.Empty, False, False) Then
                            parentValue = CStr(ParentLookUp().EditValue)
                        Else
                            parentValue = CallerVerifier.GetString2(-1144224437)
                        End If
                        ' Builds the header insert by concatenation. Text values pass through
                        ' EscapeQuotes, and the date text is first reordered by
                        ' SwapDayMonthFormat. The ExecuteScalar result is discarded.
                        sql = CallerVerifier.GetString2(-1143767483) & _pendingCount.ToString() & CallerVerifier.GetString2(-1144066343) & _matchCount.ToString() & CallerVerifier.GetString2(-1144066343) & OwnerLookUp().EditValue & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(ownerCode) & CallerVerifier.GetString2(-1144016215) & nextNumber.ToString() & CallerVerifier.GetString2(-1144279618) & AppHelper.EscapeQuotes(AppHelper.SwapDayMonthFormat(DateEdit.Text)) & CallerVerifier.GetString2(-1144279628) & AppHelper.EscapeQuotes(StartTimeEdit.Text) & CallerVerifier.GetString2(-1144016215) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(firstSetting) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(secondSetting) & CallerVerifier.GetString2(-1144016215) & IIf(defaultId = 0, CallerVerifier.GetString2(-1144224437), defaultId.ToString()) & CallerVerifier.GetString2(-1144066343) & TypeLookUp.EditValue & CallerVerifier.GetString2(-1144066343) & parentValue & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        command.ExecuteScalar()
                        ' This read runs on the same connection and transaction right after the
                        ' insert, and its result becomes the key for all following statements.
                        command.CommandText = CallerVerifier.GetString2(-1144354481)
                        _loadCount = CInt(command.ExecuteScalar())
                        ' A non-positive key means no usable header. The handler warns and exits
                        ' without committing, and the Finally block still closes the connection.
                        If _loadCount > 0 Then
                            ' Each source row becomes one insert under the new key. Text fields go
                            ' through EscapeQuotes, and numeric fields are converted to strings
                            ' and passed through NormalizeDecimalPoint before being concatenated.
                            For Each sourceRow As DataRow In sourceLines.Rows
                                sql = CallerVerifier.GetString2(-1143767166) & _loadCount.ToString() & CallerVerifier.GetString2(-1144066343) & sourceRow(CallerVerifier.GetString2(-1144212385))
                                sql &= CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(sourceRow(CallerVerifier.GetString2(-1144123753)))) & CallerVerifier.GetString2(-1144101247)
                                sql += CallerVerifier.GetString2(-1144066343) & sourceRow(CallerVerifier.GetString2(-1144212466))
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(CallerVerifier.GetString2(-1144125052))))
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(CallerVerifier.GetString2(-1144126548))))
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(CallerVerifier.GetString2(-1144110079))))
                                ' These two values come from the column chosen by ownerKind and
                                ' itemKind and from the column named by that name plus the same
                                ' suffix used for the earlier quantity-style field.
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(priceColumn)))
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(priceColumn & CallerVerifier.GetString2(-1144125052))))
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(CallerVerifier.GetString2(-1144010416))))
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(CallerVerifier.GetString2(-1144113078))))
                                sql &= CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(sourceRow(CallerVerifier.GetString2(-1144123118)))) & CallerVerifier.GetString2(-1144101247)
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(CallerVerifier.GetString2(-1144123361))))
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(CallerVerifier.GetString2(-1144122903)))) & CallerVerifier.GetString2(-1144150650)
                                command.CommandText = sql
                                ' Any failing row throws into the Catch, which rolls back the
                                ' header and every line inserted so far.
                                command.ExecuteNonQuery()
                            Next
                            ' The incremented counter is stored back only after all lines succeed
                            ' and within the same transaction, so a rollback leaves the counter
                            ' unchanged.
                            If usesNumbering Then
                                sql = CallerVerifier.GetString2(-1144510890) & nextNumber.ToString() & CallerVerifier.GetString2(-1144354543) & OwnerLookUp().EditValue.ToString() & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = sql
                                command.ExecuteNonQuery()
                            End If
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144279199)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                        ' This follow-up statement is built from the current
                        ' FormLauncher.ColorSchemeIndex repeated several times plus a qualified
                        ' path, and is keyed on the new record.
                        sql = CallerVerifier.GetString2(-1144354088) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144354208) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353827) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144510952) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144510646) & _loadCount.ToString() & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        command.ExecuteNonQuery()
                        ' The follow-up statements run in a fixed sequence on the new key. They
                        ' are all inside the transaction, so a failure in any of them undoes the
                        ' whole copy.
                        sql = CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353034) & _loadCount.ToString()
                        command.CommandText = sql
                        command.ExecuteNonQuery()
                        sql = CallerVerifier.GetString2(-1144353112) & _loadCount.ToString() & CallerVerifier.GetString2(-1144253922)
                        command.CommandText = sql
                        command.ExecuteNonQuery()
                        ' The fragment chosen by IIf depends on DataAccess.IsDirty, the same flag
                        ' that selected this branch.
                        sql = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1144276613) & CallerVerifier.GetString2(-1144510311) & CallerVerifier.GetString2(-1144510432) & _loadCount.ToString() & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        command.ExecuteNonQuery()
                        sql = CallerVerifier.GetString2(-1144509953) & _loadCount.ToString() & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        command.ExecuteNonQuery()
                        sql = CallerVerifier.GetString2(-1144509510) & _loadCount.ToString() & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        command.ExecuteNonQuery()
                        ' When EnableCheck is ticked, a statement that pairs the new key with the
                        ' source _recordId runs inside the transaction before the commit.
                        If EnableCheck.Checked Then
                            sql = CallerVerifier.GetString2(-1143783222) & CStr(_loadCount) & CallerVerifier.GetString2(-1143769080) & CStr(_recordId)
                            command.CommandText = sql
                            command.ExecuteNonQuery()
                        End If
                        ' The commit happens before any UI updates, so the steps that follow work
                        ' with rows that already exist.
                        transaction.Commit()
                        GridHelper.ShowWarningNotice(String.Empty)
                        ' After the commit the customer lookup is refreshed and set to the new
                        ' key. An item or category lookup that fails validation is filled from the
                        ' region or parent lookup instead.
                        If EnableCheck.Checked Then
                            GridHelper.RefreshSearchLookUpValue(CustomerSearchLookUp())
                            CustomerSearchLookUp().EditValue = _loadCount
                            If Not GridHelper.ValidateSearchLookUpEdit(ItemSearchLookUp(), String.Empty, False, False) Then
                                ItemSearchLookUp().EditValue = RegionSearchLookUp().EditValue
                                needsSave = True
                            End If
                            If Not GridHelper.ValidateLookUpEdit(CategoryLookUp(), String.Empty, False, False) Then
                                CategoryLookUp().EditValue = ParentLookUp().EditValue
                                needsSave = True
                            End If
                            ' SaveRecord runs once, and only when at least one of the two lookups
                            ' was filled in.
                            If needsSave Then SaveRecord(False)
                        End If
                        ' Opens the detail view for the new key when ShowDetailsCheck is ticked.
                        If ShowDetailsCheck.Checked Then FormLauncher.OpenGridDetail(Me, _loadCount, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
                    Catch ex As Exception
                        ' The rollback discards the header, the lines, the counter update and the
                        ' follow-ups, then the exception text is shown.
                        transaction.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Finally
                        ' Runs after the commit, the rollback or the early exit, so the connection
                        ' opened above is always closed here.
                        connection.Close()
                    End Try
                Else
                    ' The OleDb path follows the same order as the SqlClient path. It uses its own
                    ' lookup, key-read and follow-up statements, fixed price columns and no parent
                    ' validation.
                    oleConnection = New OleDbConnection(DataAccess2.ConnectionString)
                    oleCommand = New OleDbCommand()
                    If oleConnection.State = ConnectionState.Closed Then oleConnection.Open()
                    oleTransaction = oleConnection.BeginTransaction()
                    oleCommand.Connection = oleConnection
                    oleCommand.Transaction = oleTransaction
                    Try
                        sql = CallerVerifier.GetString2(-1144349925) & OwnerLookUp().EditValue.ToString() & CallerVerifier.GetString2(-1144100262)
                        oleCommand.CommandText = sql
                        ' As in the other branch, no matching row gives 0, so the owner id itself
                        ' becomes the account id.
                        accountId = CInt(oleCommand.ExecuteScalar())
                        If accountId = 0 Then accountId = CInt(OwnerLookUp().EditValue)
                        sql = CallerVerifier.GetString2(-1144509307) & OwnerLookUp().EditValue.ToString() & CallerVerifier.GetString2(-1144100262)
                        oleCommand.CommandText = sql
                        ownerCode = CStr(oleCommand.ExecuteScalar())
                        sql = CallerVerifier.GetString2(-1144511328) & accountId.ToString() & CallerVerifier.GetString2(-1144100262)
                        oleCommand.CommandText = sql
                        usesNumbering = CBool(oleCommand.ExecuteScalar())
                        If usesNumbering Then
                            sql = CallerVerifier.GetString2(-1144511385) & accountId.ToString() & CallerVerifier.GetString2(-1144100262)
                            oleCommand.CommandText = sql
                            nextNumber = CInt(oleCommand.ExecuteScalar())
                            nextNumber = nextNumber + 1
                        End If
                        ' The default id here comes from a different statement than in the
                        ' SqlClient branch, but zero is still replaced by the same literal.
                        sql = CallerVerifier.GetString2(-1143783264) & accountId.ToString() & CallerVerifier.GetString2(-1144100262)
                        oleCommand.CommandText = sql
                        defaultId = CInt(oleCommand.ExecuteScalar())
                        ' The header layout matches the SqlClient branch except for some joining
                        ' fragments. ParentLookUp().EditValue is embedded without validation.
                        sql = CallerVerifier.GetString2(-1143767483) & _pendingCount.ToString() & CallerVerifier.GetString2(-1144066343) & _matchCount.ToString() & CallerVerifier.GetString2(-1144066343) & OwnerLookUp().EditValue & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(ownerCode) & CallerVerifier.GetString2(-1144016215) & nextNumber.ToString() & CallerVerifier.GetString2(-1144275105) & AppHelper.EscapeQuotes(AppHelper.SwapDayMonthFormat(DateEdit.Text)) & CallerVerifier.GetString2(-1144349246) & AppHelper.EscapeQuotes(StartTimeEdit.Text) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(firstSetting) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(secondSetting) & CallerVerifier.GetString2(-1144016215) & IIf(defaultId = 0, CallerVerifier.GetString2(-1144224437), defaultId.ToString()) & CallerVerifier.GetString2(-1144066343) & TypeLookUp.EditValue & CallerVerifier.GetString2(-1144066343) & ParentLookUp().EditValue & CallerVerifier.GetString2(-1144100262)
                        oleCommand.CommandText = sql
                        oleCommand.ExecuteScalar()
                        ' The new key is read on the same OleDb connection and transaction right
                        ' after the header insert.
                        oleCommand.CommandText = CallerVerifier.GetString2(-1144349263)
                        _loadCount = CInt(oleCommand.ExecuteScalar())
                        If _loadCount > 0 Then
                            ' As in the SqlClient branch, each source row becomes one insert under
                            ' the new key.
                            For Each sourceRow As DataRow In sourceLines.Rows
                                sql = CallerVerifier.GetString2(-1143767166) & _loadCount.ToString() & CallerVerifier.GetString2(-1144066343) & sourceRow(CallerVerifier.GetString2(-1144212385))
                                sql &= CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(sourceRow(CallerVerifier.GetString2(-1144123753)))) & CallerVerifier.GetString2(-1144101247)
                                sql += CallerVerifier.GetString2(-1144066343) & sourceRow(CallerVerifier.GetString2(-1144212466))
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(CallerVerifier.GetString2(-1144125052))))
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(CallerVerifier.GetString2(-1144126548))))
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(CallerVerifier.GetString2(-1144110079))))
                                ' Fixed price columns are used here, so the priceColumn chosen
                                ' from itemKind and ownerKind has no effect on this branch.
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(CallerVerifier.GetString2(-1144212035))))
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(CallerVerifier.GetString2(-1144212110))))
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(CallerVerifier.GetString2(-1144010416))))
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(CallerVerifier.GetString2(-1144113078))))
                                sql &= CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(sourceRow(CallerVerifier.GetString2(-1144123118)))) & CallerVerifier.GetString2(-1144101247)
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(CallerVerifier.GetString2(-1144123361))))
                                sql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(sourceRow(CallerVerifier.GetString2(-1144122903)))) & CallerVerifier.GetString2(-1144150650)
                                oleCommand.CommandText = sql
                                ' A failing row throws into the Catch, which rolls back the whole
                                ' OleDb transaction.
                                oleCommand.ExecuteNonQuery()
                            Next
                            ' The counter write-back happens only after every line succeeds, so
                            ' the stored number and the header stay consistent.
                            If usesNumbering Then
                                sql = CallerVerifier.GetString2(-1144510890) & nextNumber.ToString() & CallerVerifier.GetString2(-1144354543) & OwnerLookUp().EditValue.ToString() & CallerVerifier.GetString2(-1144100262)
                                oleCommand.CommandText = sql
                                oleCommand.ExecuteNonQuery()
                            End If
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144279199)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                        ' This follow-up statement takes the same ColorSchemeIndex and qualified
                        ' path as the SqlClient branch, but ends with the bare key instead of a
                        ' closing fragment.
                        sql = CallerVerifier.GetString2(-1144349287) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348982) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144349090) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144508837) & _loadCount.ToString()
                        oleCommand.CommandText = sql
                        oleCommand.ExecuteNonQuery()
                        sql = CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144353034) & _loadCount.ToString()
                        oleCommand.CommandText = sql
                        oleCommand.ExecuteNonQuery()
                        ' From here on the OleDb branch runs its own set of follow-up statements,
                        ' which differs in count and text from the SqlClient branch. Each is keyed
                        ' on _loadCount.
                        sql = CallerVerifier.GetString2(-1144508455) & _loadCount.ToString() & CallerVerifier.GetString2(-1144100262)
                        oleCommand.CommandText = sql
                        oleCommand.ExecuteNonQuery()
                        sql = CallerVerifier.GetString2(-1144298779) & _loadCount.ToString() & CallerVerifier.GetString2(-1144100262)
                        oleCommand.CommandText = sql
                        oleCommand.ExecuteNonQuery()
                        sql = CallerVerifier.GetString2(-1144298497) & _loadCount.ToString() & CallerVerifier.GetString2(-1144153456)
                        oleCommand.CommandText = sql
                        oleCommand.ExecuteNonQuery()
                        sql = CallerVerifier.GetString2(-1144298284) & _loadCount.ToString() & CallerVerifier.GetString2(-1144100262)
                        oleCommand.CommandText = sql
                        oleCommand.ExecuteNonQuery()
                        ' The optional link to the source record runs inside the transaction, as
                        ' in the other branch.
                        If EnableCheck.Checked Then
                            sql = CallerVerifier.GetString2(-1143783222) & CStr(_loadCount) & CallerVerifier.GetString2(-1143769080) & CStr(_recordId)
                            oleCommand.CommandText = sql
                            oleCommand.ExecuteNonQuery()
                        End If
                        ' The commit comes before the form updates, which are the same as in the
                        ' SqlClient branch.
                        oleTransaction.Commit()
                        GridHelper.ShowWarningNotice(String.Empty)
                        If EnableCheck.Checked Then
                            GridHelper.RefreshSearchLookUpValue(CustomerSearchLookUp())
                            CustomerSearchLookUp().EditValue = _loadCount
                            If Not GridHelper.ValidateSearchLookUpEdit(ItemSearchLookUp(), String.Empty, False, False) Then
                                ItemSearchLookUp().EditValue = RegionSearchLookUp().EditValue
                                needsSave = True
                            End If
                            If Not GridHelper.ValidateLookUpEdit(CategoryLookUp(), String.Empty, False, False) Then
                                CategoryLookUp().EditValue = ParentLookUp().EditValue
                                needsSave = True
                            End If
                            ' As before, the record is saved only when a lookup was filled in
                            ' after the commit.
                            If needsSave Then SaveRecord(False)
                        End If
                        If ShowDetailsCheck.Checked Then FormLauncher.OpenGridDetail(Me, _loadCount, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
                    Catch ex As Exception
                        ' The rollback reverts every OleDb statement issued since
                        ' BeginTransaction.
                        oleTransaction.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString(), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Finally
                        ' Closing happens on every exit from the inner Try, including the early
                        ' exit for a non-positive key.
                        oleConnection.Close()
                    End Try
                End If
            End If
        Catch ex As Exception
            ' This catches failures outside the transactions, such as the DataTable fill, the kind
            ' lookups, the conversions or opening a connection, and shows the message through
            ' ShowTimedAlert with 10000 as the duration argument.
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

End Class
