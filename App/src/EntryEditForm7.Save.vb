' Saves the entry form as one or two linked documents in a single database transaction, over SQL
' Server when DataAccess.IsDirty is set and over an OleDb connection otherwise. After guard
' checks, validation and a confirmation prompt, it loads two helper tables. For the first document
' it reads numbering values and flags, inserts a header, reads back the new id, adds up to four
' lines through BuildInvoiceLine and runs a fixed series of follow-up statements keyed by that id.
' When GetEnableCheck is ticked, the same sequence runs for a second document and the two ids are
' linked both ways. Nothing is committed until the user confirms a second prompt, after which the
' collected ids are shown and ImportAndPrint receives both ids.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class EntryEditForm7
    Inherits XtraForm

    ''' <summary>
    ''' Handles SimpleButton9 clicks. The whole body sits in one Try whose Finally re-enables the
    ''' button, so every early Exit Sub and every unhandled error still leaves the button usable.
    ''' Errors that escape the inner handlers end in a timed alert prefixed with a fixed message.
    ''' The method also writes state into form fields and shared members: ChekLastId, ChekLastIdKt,
    ''' ObjectType, ObjectTypeKt, Selected, SelectedText and DataAccess.ControlTypeName.
    ''' </summary>
    Private Sub SaveClick(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Try
            ' When MainMenuHelper.SentinelValue equals the fixed number and the element at index 7
            ' of FormLauncher.CodeChars matches a fixed string, an error box is shown and the form
            ' is closed.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144101506) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144101514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' The button is disabled before any check, so a second click cannot start another save
            ' while this one runs; the outer Finally turns it back on.
            SimpleButton9.Enabled = False

            ' CheckNotLocked and ValidateInput each end the save when they return False, and the
            ' button is still re-enabled by the outer Finally.
            If Not DataAccess2.CheckNotLocked() Then Exit Sub
            If Not ValidateInput() Then Exit Sub

            ' Only an explicit Yes continues. No, Cancel or closing the box all end the save
            ' before any database work is done.
            If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144355955))), TranslationModule.Translate(CallerVerifier.GetString2(-1144356074)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.Yes Then Exit Sub

            ' ClearInputs returns before any editor value is read for the queries below, so those
            ' queries see the editors in the state this call leaves them.
            ClearInputs()

            ' This is the query for the rows of the two objects chosen in SearchLookUpEdit5 and
            ' SearchLookUpEdit4, which are joined by the GetString2(-1144066343) fragment that
            ' separates values throughout this method. Both values are read with ToString, so an
            ' editor whose EditValue is Nothing raises a NullReferenceException, which ends in the
            ' outer handler.
            Dim SQLString As String = CallerVerifier.GetString2(-1144355623) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355650), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144355705) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355741), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144355765) & SearchLookUpEdit5.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & SearchLookUpEdit4.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
            ' dt supplies the object rows that FindRowByCode searches for each document header. It
            ' is filled through DataAccess2 with a second fixed argument.
            Dim dt As DataTable = DataAccess2.FillDataTable(SQLString, CallerVerifier.GetString2(-1144214960))
            ' Setting a primary key on dt is what DataTable.Rows.Find needs for keyed lookups. The
            ' key column is named by a fixed string.
            dt.PrimaryKey = {dt.Columns(CallerVerifier.GetString2(-1144101327))}

            ' The shared DataAccess.ControlTypeName serves here as the buffer for the second
            ' query. It always lists SearchLookUpEdit1 and SearchLookUpEdit3. It adds
            ' SearchLookUpEdit2, the editor from GetSearchLookUp, GetSearchLookUpEdit59 and
            ' GetSearchLookUpEdit45 only when each passes validation. Example: with 11 and 13 in
            ' the first two editors and only GetSearchLookUpEdit45 valid with 45, the list holds
            ' 11, 13 and 45, separated by the separator fragment. Other code that reads
            ' ControlTypeName sees this text until the linking statements overwrite it.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144355791) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355336), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144355367) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355419), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144355453) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144355473) & SearchLookUpEdit1.EditValue.ToString & CallerVerifier.GetString2(-1144066343) & SearchLookUpEdit3.EditValue.ToString
            If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit2, String.Empty, False, False) Then DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144066343) & SearchLookUpEdit2.EditValue.ToString
            If GridHelper.ValidateSearchLookUpEdit(GetSearchLookUp(), String.Empty, False, False) Then DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144066343) & GetSearchLookUp().EditValue.ToString
            If GridHelper.ValidateSearchLookUpEdit(GetSearchLookUpEdit59(), String.Empty, False, False) Then DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144066343) & GetSearchLookUpEdit59().EditValue.ToString
            If GridHelper.ValidateSearchLookUpEdit(GetSearchLookUpEdit45(), String.Empty, False, False) Then DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144066343) & GetSearchLookUpEdit45().EditValue.ToString
            ' The closing fragment is appended after the optional values, so it always ends the
            ' list, however many editors were valid.
            DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1144100262)
            ' TableObjectRows holds the rows that FindRowByNumber looks up for the line items of
            ' both documents. A number that is missing from it aborts the save.
            Dim TableObjectRows As DataTable = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144355573))

            Dim sqlConn As SqlConnection
            Dim accessConn As OleDbConnection

            ' company and magazin are read once, before any connection is opened. Both are
            ' written, quote-escaped, into every header this save creates.
            Dim company As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355584))
            Dim magazin As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355564))

            ' rowDt and rowKt live outside both branches, so the second document can reuse the
            ' variables.
            Dim rowDt As DataRow = Nothing
            Dim rowKt As DataRow = Nothing

            Dim sqlCmd As SqlCommand
            Dim accessCommand As OleDbCommand

            ' LastDocIn stays 0 unless OrderItems is set. A 0 is written to the header as the
            ' GetString2(-1144224437) fragment instead of a number.
            Dim LastDocIn As Integer = 0
            Dim SQLCount As String

            ' The notes label is reset and hidden here. It is shown again, with the count of saved
            ' ids, only after a successful commit.
            NotesLabel1.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144101411))
            NotesLabel1.Visible = False

            ' Selected and SelectedText are emptied so that they describe only the documents
            ' created by this click. Selected is filled as each header id is obtained, and
            ' SelectedText is rebuilt from it only after Commit.
            Selected.Clear() : SelectedText = String.Empty

            ' The SQL Server branch uses DataAccess.ConnectionString. The Else branch repeats the
            ' same steps over OleDb with DataAccess2.ConnectionString, using partly different
            ' statement text.
            If DataAccess.IsDirty Then

                sqlConn = New SqlConnection(DataAccess.ConnectionString)
                sqlCmd = New SqlCommand()

                ' A newly created connection is always Closed, so it is opened here;
                ' BeginTransaction needs an open connection.
                If sqlConn.State = ConnectionState.Closed Then sqlConn.Open()

                ' Every command below is bound to this transaction. The headers, lines and
                ' follow-up statements for both documents therefore become visible together on
                ' Commit or are discarded together on Rollback.
                Dim sqlTrans As SqlTransaction = sqlConn.BeginTransaction

                sqlCmd.Connection = sqlConn
                sqlCmd.Transaction = sqlTrans

                ' Any exception in this Try shows its message, rolls back and exits. The Finally
                ' closes the connection on every path, including the silent Exit Sub rollbacks.
                Try
                    SQLString = CallerVerifier.GetString2(-1144355073) & LookUpEdit1.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = SQLString
                    ' The document number comes from a scalar query keyed on the LookUpEdit1
                    ' value. If no row comes back, ExecuteScalar returns Nothing, CInt turns it
                    ' into 0 and the LookUpEdit1 value itself is used. A database null instead
                    ' raises InvalidCastException, which the catch below handles.
                    Dim DocNumber As Integer = CInt(sqlCmd.ExecuteScalar)
                    If DocNumber = 0 Then DocNumber = CInt(LookUpEdit1.EditValue)

                    SQLString = CallerVerifier.GetString2(-1144355187) & DocNumber.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = SQLString
                    ' SQLCount is kept as text and later written, quote-escaped, into the header.
                    ' It is blanked again when OrderItems turns out to be False.
                    SQLCount = CStr(sqlCmd.ExecuteScalar)

                    SQLString = CallerVerifier.GetString2(-1144355260) & DocNumber.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = SQLString
                    ' OrderItems decides whether a running number is fetched for the header and
                    ' whether the extra statement after the lines runs.
                    Dim OrderItems As Boolean = CBool(sqlCmd.ExecuteScalar)

                    SQLString = CallerVerifier.GetString2(-1144355303) & DocNumber.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = SQLString
                    ' Currency is passed to every BuildInvoiceLine call for this document and
                    ' picks the value written by the last follow-up statement.
                    Dim Currency As Boolean = CBool(sqlCmd.ExecuteScalar)

                    SQLString = CallerVerifier.GetString2(-1144354850) & LookUpEdit1.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = SQLString
                    ' A DocId of 0 is written to the header as the GetString2(-1144224437)
                    ' fragment rather than as a number.
                    Dim DocId As Integer = CInt(sqlCmd.ExecuteScalar)

                    ' The row for the first line item is resolved before anything is written. If
                    ' the selected number is not in TableObjectRows, the transaction is rolled
                    ' back and the method exits without a message.
                    If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit1, String.Empty, False, False) Then

                        rowDt = FindRowByNumber(TableObjectRows, CInt(SearchLookUpEdit1.EditValue))

                        If rowDt Is Nothing Then
                            sqlTrans.Rollback() : Exit Sub
                        End If
                    End If

                    ' This is the same lookup for the second line item, using SearchLookUpEdit2
                    ' and rowKt; a miss also aborts silently.
                    If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit2, String.Empty, False, False) Then

                        rowKt = FindRowByNumber(TableObjectRows, CInt(SearchLookUpEdit2.EditValue))

                        If rowKt Is Nothing Then
                            sqlTrans.Rollback() : Exit Sub
                        End If
                    End If

                    ' The header's object is the one chosen in SearchLookUpEdit5, one of the two
                    ' ids that dt was loaded for. A CInt failure on a non-numeric value goes to
                    ' the catch below.
                    Dim ObjectId As Integer = CInt(SearchLookUpEdit5.EditValue)
                    Dim rowObject As DataRow = FindRowByCode(dt, ObjectId)

                    ' An object id that has no row in dt ends the save silently after a rollback.
                    If rowObject Is Nothing Then
                        sqlTrans.Rollback() : Exit Sub
                    End If

                    ' ObjectType is a form field and is taken from the object row only while it is
                    ' still 0, so a value set earlier is kept. Example: a field of 0 and a row
                    ' value of 3 give 3, while a field of 5 stays 5 whatever the row holds.
                    If ObjectType = 0 Then ObjectType = CInt(rowObject(CallerVerifier.GetString2(-1144354951)))

                    ' A row whose type column is also 0 cannot be saved. An error naming the
                    ' object, taken from another column of the row, is shown and the transaction
                    ' is rolled back.
                    If ObjectType = 0 Then
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144355005)), rowObject(CallerVerifier.GetString2(-1144102463))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        sqlTrans.Rollback() : Exit Sub
                    End If

                    ' The field is reset before the insert, so after the id query it holds only
                    ' the id produced by this save.
                    ChekLastId = 0

                    If OrderItems Then
                        SQLString = CallerVerifier.GetString2(-1144354656) & DocNumber.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = SQLString
                        ' The next running number is the scalar plus one: 41 gives 42, and an
                        ' empty result (Nothing, converted to 0) gives 1.
                        LastDocIn = CInt(sqlCmd.ExecuteScalar) + 1
                    Else
                        ' Without order items, both the count text and the running number are
                        ' cleared, so the header receives an empty escaped string and the fallback
                        ' fragment.
                        SQLCount = String.Empty : LastDocIn = 0
                    End If

                    Dim TypePayment As String

                    ' TypePayment falls back to the GetString2(-1144224437) fragment when
                    ' LookUpEdit2 fails validation. The value chosen here is reused unchanged for
                    ' the second document.
                    If GridHelper.ValidateLookUpEdit(LookUpEdit2, String.Empty, False, False) Then
                        TypePayment = LookUpEdit2.EditValue.ToString
                    Else
                        TypePayment = CallerVerifier.GetString2(-1144224437)
                    End If

                    Dim DebitAccount As String

                    ' DebitAccount uses the same fallback. When the fallback is chosen, the header
                    ' receives the GetString2(-1144099316) fragment in place of an amount.
                    If GridHelper.ValidateLookUpEdit(LookUpEdit3, String.Empty, False, False) Then
                        DebitAccount = CStr(LookUpEdit3.EditValue)
                    Else
                        DebitAccount = CallerVerifier.GetString2(-1144224437)
                    End If


                    ' This builds the header insert from the object id and type, the LookUpEdit1
                    ' value, the escaped SQLCount, the running number, the date reordered by
                    ' SwapDayMonthFormat, the time, company, magazin, DocId, the raw LookUpEdit3
                    ' value, TypePayment, DebitAccount, an amount and the memo. The amount is the
                    ' sum of the four line amount editors, so 100, 50, 0 and 25.5 give 175.5
                    ' before NormalizeDecimalPoint. IIf evaluates both branches, so the sum is
                    ' computed even when the fallback is chosen. An empty memo becomes the
                    ' fallback fragment; otherwise the escaped memo text is wrapped in
                    ' GetString2(-1144101247).
                    SQLString = CallerVerifier.GetString2(-1144354715) & ObjectId.ToString & CallerVerifier.GetString2(-1144066343) & ObjectType.ToString & CallerVerifier.GetString2(-1144120393) & LookUpEdit1.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(SQLCount) & CallerVerifier.GetString2(-1144016215) & IIf(LastDocIn = 0, CallerVerifier.GetString2(-1144224437), LastDocIn.ToString) & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(DateEdit1.Text) & CallerVerifier.GetString2(-1144252568) & TimeEdit1.Text & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(company) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(magazin) & CallerVerifier.GetString2(-1144016215) & IIf(DocId = 0, CallerVerifier.GetString2(-1144224437), DocId.ToString) & CallerVerifier.GetString2(-1144066343) & LookUpEdit3.EditValue & CallerVerifier.GetString2(-1144066343) & TypePayment & CallerVerifier.GetString2(-1144066343) & DebitAccount & CallerVerifier.GetString2(-1144066343) & IIf(DebitAccount = CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144099316), AppHelper.NormalizeDecimalPoint(CStr(TextEdit1.EditValue + TextEdit9.EditValue + TextEdit67.EditValue + GetTextEdit54().EditValue))) & CallerVerifier.GetString2(-1144066343) & IIf(MemoEdit1.Text.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(MemoEdit1.Text) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144354416)

                    sqlCmd.CommandText = SQLString
                    sqlCmd.ExecuteNonQuery()

                    ' The new header id is read back with a fixed query on the same command and
                    ' transaction. Every later statement for this document is keyed on that id.
                    sqlCmd.CommandText = CallerVerifier.GetString2(-1144354481)
                    ChekLastId = CInt(sqlCmd.ExecuteScalar)

                    ' An id of 0 or less skips all line and follow-up statements, shows a warning
                    ' and rolls back.
                    If ChekLastId > 0 Then

                        ' Each created id is collected here. The count shown after commit is the
                        ' size of Selected, so it is 1 or 2.
                        Selected.Add(ChekLastId)

                        ' Up to four lines are added, each only when its own lookup validates.
                        ' Every line gets quantity 1, the price from its amount editor and a
                        ' percentage parsed from a label after NormalizeDecimalComma;
                        ' Convert.ToDecimal parses with the current culture. A label reading 20
                        ' yields 20. An empty string from BuildInvoiceLine means no statement is
                        ' run for that line.
                        If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit1, String.Empty, False, False) Then
                            SQLString = BuildInvoiceLine(ChekLastId, rowDt, TextEdit5.Text, TextEdit3.Text, 1, CDec(TextEdit1.EditValue), Convert.ToDecimal(AppHelper.NormalizeDecimalComma(PercentLabel3.Text)), Currency)
                            If SQLString.Length > 0 Then
                                sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()
                            End If
                        End If

                        ' The second line uses rowKt, resolved earlier from SearchLookUpEdit2
                        ' under the same validation.
                        If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit2, String.Empty, False, False) Then
                            SQLString = BuildInvoiceLine(ChekLastId, rowKt, TextEdit4.Text, TextEdit2.Text, 1, CDec(TextEdit9.EditValue), Convert.ToDecimal(AppHelper.NormalizeDecimalComma(GetLabel1().Text)), Currency)
                            If SQLString.Length > 0 Then
                                sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()
                            End If
                        End If

                        ' The third and fourth lines also take rowDt, each with its own amount
                        ' editor and percentage label.
                        If GridHelper.ValidateSearchLookUpEdit(GetSearchLookUp(), String.Empty, False, False) Then
                            SQLString = BuildInvoiceLine(ChekLastId, rowDt, GetTextEdit69().Text, GetTextEdit71().Text, 1, CDec(TextEdit67.EditValue), Convert.ToDecimal(AppHelper.NormalizeDecimalComma(GetLabel64().Text)), Currency)
                            If SQLString.Length > 0 Then
                                sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()
                            End If
                        End If

                        If GridHelper.ValidateSearchLookUpEdit(GetSearchLookUpEdit59(), String.Empty, False, False) Then
                            SQLString = BuildInvoiceLine(ChekLastId, rowDt, GetTextEdit56().Text, GetTextEdit58().Text, 1, CDec(GetTextEdit54().EditValue), Convert.ToDecimal(AppHelper.NormalizeDecimalComma(GetLabel51().Text)), Currency)
                            If SQLString.Length > 0 Then
                                sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()
                            End If
                        End If

                        ' LastDocIn and DocNumber go into one further statement, which runs only
                        ' when a running number was fetched for this header.
                        If OrderItems Then

                            SQLString = CallerVerifier.GetString2(-1144354519) & LastDocIn & CallerVerifier.GetString2(-1144354543) & DocNumber.ToString & CallerVerifier.GetString2(-1144354075) & LastDocIn & CallerVerifier.GetString2(-1144354057)
                            sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()
                        End If

                        ' A fixed sequence of statements keyed by the new id starts here; the
                        ' first of them uses FormLauncher.ColorSchemeIndex four times. All of them
                        ' share the transaction, so an error in any one rolls back the header and
                        ' the lines as well.
                        SQLString = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & ChekLastId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                        SQLString = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & ChekLastId.ToString
                        sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                        ' This statement also ends with its own closing fragment instead of the
                        ' one used by most queries here.
                        SQLString = CallerVerifier.GetString2(-1144353112) & ChekLastId.ToString & CallerVerifier.GetString2(-1144253922)
                        sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                        ' These two statements take no id and run unchanged on every save, once
                        ' for each document created.
                        SQLString = CallerVerifier.GetString2(-1144352947)
                        sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                        SQLString = CallerVerifier.GetString2(-1144352362)
                        sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                        SQLString = CallerVerifier.GetString2(-1144351891) & ChekLastId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                        ' Three extra statements run only when the element at index 1 of
                        ' FormLauncher.CodeChars matches the same fixed string compared at the top
                        ' of the method.
                        If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                            SQLString = CallerVerifier.GetString2(-1144351625) & ChekLastId.ToString & CallerVerifier.GetString2(-1144051193)
                            sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                            ' FormLauncher.PendingAmount is written twice, each time as text
                            ' passed through NormalizeDecimalPoint.
                            SQLString = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & ChekLastId.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                            SQLString = CallerVerifier.GetString2(-1144350654) & ChekLastId.ToString & CallerVerifier.GetString2(-1144350345) & ChekLastId.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                        End If

                        ' Currency selects DataAccess.ExportFolderName, and otherwise the
                        ' GetString2(-1144099316) fragment, for this last statement.
                        SQLString = CallerVerifier.GetString2(-1144350035) & IIf(Currency, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & ChekLastId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()
                    Else
                        ' No usable id came back from the insert, so nothing else is written and
                        ' the header insert is undone.
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        sqlTrans.Rollback() : Exit Sub
                    End If

                    ' A second document is created only when GetEnableCheck is ticked. It repeats
                    ' the first document's steps with LookUpEdit4, SearchLookUpEdit3,
                    ' GetSearchLookUpEdit45, SearchLookUpEdit4, ObjectTypeKt, GetSortLookUp and
                    ' MemoEdit2. The date, time, company, magazin, TypePayment and raw LookUpEdit3
                    ' value are shared with the first document.
                    If GetEnableCheck.Checked Then

                        SQLString = CallerVerifier.GetString2(-1144355073) & LookUpEdit4.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = SQLString
                        ' DocNumber, SQLCount, OrderItems, Currency and DocId are overwritten with
                        ' the values for the LookUpEdit4 document type; the same zero fallback
                        ' applies, now to the LookUpEdit4 value.
                        DocNumber = CInt(sqlCmd.ExecuteScalar)
                        If DocNumber = 0 Then DocNumber = CInt(LookUpEdit4.EditValue)

                        SQLString = CallerVerifier.GetString2(-1144355187) & DocNumber.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = SQLString
                        SQLCount = CStr(sqlCmd.ExecuteScalar)

                        SQLString = CallerVerifier.GetString2(-1144355260) & DocNumber.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = SQLString
                        OrderItems = CBool(sqlCmd.ExecuteScalar)

                        SQLString = CallerVerifier.GetString2(-1144355303) & DocNumber.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = SQLString
                        Currency = CBool(sqlCmd.ExecuteScalar)

                        SQLString = CallerVerifier.GetString2(-1144354850) & LookUpEdit4.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = SQLString
                        DocId = CInt(sqlCmd.ExecuteScalar)

                        ' rowDt and rowKt are reassigned under the same validations that later
                        ' guard this document's two lines, so those lines never use a row left
                        ' from the first document.
                        If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit3, String.Empty, False, False) Then

                            rowDt = FindRowByNumber(TableObjectRows, CInt(SearchLookUpEdit3.EditValue))

                            If rowDt Is Nothing Then
                                sqlTrans.Rollback() : Exit Sub
                            End If
                        End If

                        If GridHelper.ValidateSearchLookUpEdit(GetSearchLookUpEdit45(), String.Empty, False, False) Then

                            rowKt = FindRowByNumber(TableObjectRows, CInt(GetSearchLookUpEdit45().EditValue))

                            If rowKt Is Nothing Then
                                sqlTrans.Rollback() : Exit Sub
                            End If
                        End If

                        ' The second header's object comes from SearchLookUpEdit4, the other id
                        ' that dt was loaded for.
                        ObjectId = CInt(SearchLookUpEdit4.EditValue)
                        rowObject = FindRowByCode(dt, ObjectId)

                        If rowObject Is Nothing Then
                            sqlTrans.Rollback() : Exit Sub
                        End If

                        ' ObjectTypeKt follows the same keep-if-already-set rule as ObjectType,
                        ' with the same error when both it and the row value are 0.
                        If ObjectTypeKt = 0 Then ObjectTypeKt = CInt(rowObject(CallerVerifier.GetString2(-1144354951)))

                        If ObjectTypeKt = 0 Then
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144355005)), rowObject(CallerVerifier.GetString2(-1144102463))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            sqlTrans.Rollback() : Exit Sub
                        End If

                        ' The field is reset before the second insert, so it holds only the id
                        ' produced here.
                        ChekLastIdKt = 0

                        ' The running number is fetched again for the second document's DocNumber;
                        ' LastDocIn from the first document is replaced.
                        If OrderItems Then
                            SQLString = CallerVerifier.GetString2(-1144354656) & DocNumber.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = SQLString
                            LastDocIn = CInt(sqlCmd.ExecuteScalar) + 1
                        Else
                            SQLCount = String.Empty : LastDocIn = 0
                        End If

                        ' Only the debit account is chosen again. Its amount is the sum of this
                        ' document's two line amount editors, TextEdit8 and GetTextEdit40.
                        If GridHelper.ValidateLookUpEdit(GetSortLookUp(), String.Empty, False, False) Then
                            DebitAccount = CStr(GetSortLookUp().EditValue)
                        Else
                            DebitAccount = CallerVerifier.GetString2(-1144224437)
                        End If

                        ' This uses the same header layout as the first document. It differs in
                        ' the object, its type, the LookUpEdit4 value, the debit account, the
                        ' two-editor amount and MemoEdit2.
                        SQLString = CallerVerifier.GetString2(-1144354715) & ObjectId.ToString & CallerVerifier.GetString2(-1144066343) & ObjectTypeKt.ToString & CallerVerifier.GetString2(-1144120393) & LookUpEdit4.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(SQLCount) & CallerVerifier.GetString2(-1144016215) & IIf(LastDocIn = 0, CallerVerifier.GetString2(-1144224437), LastDocIn.ToString) & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(DateEdit1.Text) & CallerVerifier.GetString2(-1144252568) & TimeEdit1.Text & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(company) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(magazin) & CallerVerifier.GetString2(-1144016215) & IIf(DocId = 0, CallerVerifier.GetString2(-1144224437), DocId.ToString) & CallerVerifier.GetString2(-1144066343) & LookUpEdit3.EditValue & CallerVerifier.GetString2(-1144066343) & TypePayment & CallerVerifier.GetString2(-1144066343) & DebitAccount & CallerVerifier.GetString2(-1144066343) & IIf(DebitAccount = CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144099316), AppHelper.NormalizeDecimalPoint(CStr(TextEdit8.EditValue + GetTextEdit40().EditValue))) & CallerVerifier.GetString2(-1144066343) & IIf(MemoEdit2.Text.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(MemoEdit2.Text) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144354416)

                        sqlCmd.CommandText = SQLString
                        sqlCmd.ExecuteNonQuery()

                        ' The same fixed query reads the id of the insert just made, now stored in
                        ' ChekLastIdKt.
                        sqlCmd.CommandText = CallerVerifier.GetString2(-1144354481)
                        ChekLastIdKt = CInt(sqlCmd.ExecuteScalar)

                        If ChekLastIdKt > 0 Then

                            Selected.Add(ChekLastIdKt)

                            ' The second document has at most two lines, both priced from their
                            ' own editors and labels and both using the Currency flag read for
                            ' this document type.
                            If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit3, String.Empty, False, False) Then
                                SQLString = BuildInvoiceLine(ChekLastIdKt, rowDt, TextEdit6.Text, TextEdit7.Text, 1, CDec(TextEdit8.EditValue), Convert.ToDecimal(AppHelper.NormalizeDecimalComma(PercentLabel2.Text)), Currency)
                                If SQLString.Length > 0 Then
                                    sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()
                                End If
                            End If

                            If GridHelper.ValidateSearchLookUpEdit(GetSearchLookUpEdit45(), String.Empty, False, False) Then
                                SQLString = BuildInvoiceLine(ChekLastIdKt, rowKt, GetTextEdit42().Text, TextEdit44.Text, 1, CDec(GetTextEdit40().EditValue), Convert.ToDecimal(AppHelper.NormalizeDecimalComma(GetLabel36().Text)), Currency)
                                If SQLString.Length > 0 Then
                                    sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()
                                End If
                            End If

                            ' The extra statement now uses the second document's running number
                            ' and DocNumber.
                            If OrderItems Then
                                SQLString = CallerVerifier.GetString2(-1144354519) & LastDocIn & CallerVerifier.GetString2(-1144354543) & DocNumber.ToString & CallerVerifier.GetString2(-1144354075) & LastDocIn & CallerVerifier.GetString2(-1144354057)
                                sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()
                            End If

                            ' The same follow-up sequence as for the first document runs, keyed by
                            ' ChekLastIdKt.
                            SQLString = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                            SQLString = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & ChekLastIdKt.ToString
                            sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                            SQLString = CallerVerifier.GetString2(-1144353112) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144253922)
                            sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                            SQLString = CallerVerifier.GetString2(-1144352947)
                            sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                            SQLString = CallerVerifier.GetString2(-1144352362)
                            sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                            SQLString = CallerVerifier.GetString2(-1144351891) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                            ' The same conditional trio runs for the second id under the same
                            ' CodeChars check.
                            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                SQLString = CallerVerifier.GetString2(-1144351625) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144051193)
                                sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                                SQLString = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                                SQLString = CallerVerifier.GetString2(-1144350654) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144350345) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144100262)
                                sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                            End If

                            ' Currency here is the flag read for the second document type, so the
                            ' two documents can receive different values.
                            SQLString = CallerVerifier.GetString2(-1144350035) & IIf(Currency, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = SQLString : sqlCmd.ExecuteNonQuery()

                            ' Inside this branch the check is already true, so both IIf calls
                            ' below yield DataAccess.ExportFolderName. The two statements use the
                            ' same text with the ids swapped, first then second and second then
                            ' first, so the link is recorded from each side.
                            If GetEnableCheck.Checked Then
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & ChekLastId.ToString & CallerVerifier.GetString2(-1144066343) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144066343) & IIf(GetEnableCheck().Checked, DataAccess.ExportFolderName, DataAccess.FalseText) & CallerVerifier.GetString2(-1144100262)
                                sqlCmd.CommandText = DataAccess.ControlTypeName
                                sqlCmd.ExecuteNonQuery()

                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144066343) & ChekLastId.ToString & CallerVerifier.GetString2(-1144066343) & IIf(GetEnableCheck().Checked, DataAccess.ExportFolderName, DataAccess.FalseText) & CallerVerifier.GetString2(-1144100262)
                                sqlCmd.CommandText = DataAccess.ControlTypeName
                                sqlCmd.ExecuteNonQuery()
                            End If
                        Else
                            ' A missing second id undoes both documents, because they share one
                            ' transaction.
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            sqlTrans.Rollback() : Exit Sub
                        End If
                    End If

                    ' The confirmation and commit have their own handler. An error here rolls back
                    ' and shows the message before control leaves the inner Try.
                    Try

                        ' CloseForm(False) closes any open splash screen without waiting, so the
                        ' question is not hidden behind it.
                        SplashScreenManager.CloseForm(False)

                        ' The default button is the second one (No), so pressing Enter rolls
                        ' everything back; only Yes commits.
                        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144349796)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                            sqlTrans.Commit()

                            ' SelectedText becomes the saved ids joined by the separator fragment;
                            ' for example, 120 and 121 give both ids with the fragment between
                            ' them.
                            SelectedText = GridHelper.JoinIntegerList(Selected, CallerVerifier.GetString2(-1144066343), True)

                            ' The label combines the translated text, a fixed fragment and the
                            ' count, 1 for a single document and 2 when the second one was made.
                            NotesLabel1.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144101411)) & CallerVerifier.GetString2(-1144118488) & Selected.Count.ToString : NotesLabel1.Visible = True

                            GridHelper.ShowWarningNotice(String.Empty)

                            ' ImportAndPrint runs only after Commit, so it receives ids of rows
                            ' that are already committed.
                            ImportAndPrint(ChekLastId, ChekLastIdKt)

                        Else
                            ' No or Cancel discards every statement from this save. Selected keeps
                            ' the ids, but SelectedText and the label are not updated.
                            sqlTrans.Rollback()
                        End If


                    Catch ex As Exception
                        ' Rollback runs before the message box is shown.
                        sqlTrans.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Catch ex As Exception
                    ' The message is shown first, then the rollback. Exit Sub still runs the
                    ' Finally that closes the connection.
                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : sqlTrans.Rollback() : Exit Sub
                Finally
                    ' This Finally runs on every exit from the inner Try, including each silent
                    ' rollback.
                    sqlConn.Close()
                End Try

            Else

                ' The OleDb path mirrors the SQL Server steps in the same order, with the same
                ' early exits and the same confirm-then-commit ending.
                accessConn = New OleDbConnection(DataAccess2.ConnectionString)
                accessCommand = New OleDbCommand()

                ' A new connection is always Closed, so it is opened before the transaction is
                ' started.
                If accessConn.State = ConnectionState.Closed Then accessConn.Open()

                ' Unlike the SQL Server branch, which takes the provider's default level, this
                ' transaction explicitly requests ReadUncommitted isolation.
                Dim accessTransaction As OleDbTransaction = accessConn.BeginTransaction(IsolationLevel.ReadUncommitted)

                accessCommand.Connection = accessConn
                accessCommand.Transaction = accessTransaction

                ' The handling matches the SQL Server branch: errors show a message, roll back and
                ' exit, and the Finally closes the OleDb connection.
                Try
                    ' The document-number, SQLCount and DocId queries use OleDb-specific text,
                    ' while the OrderItems, Currency and running-number queries reuse the SQL
                    ' Server fragments. The zero fallback to the LookUpEdit1 value is unchanged.
                    SQLString = CallerVerifier.GetString2(-1144349925) & LookUpEdit1.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    accessCommand.CommandText = SQLString
                    Dim DocNumber As Integer = CInt(accessCommand.ExecuteScalar)
                    If DocNumber = 0 Then DocNumber = CInt(LookUpEdit1.EditValue)

                    SQLString = CallerVerifier.GetString2(-1144349518) & DocNumber.ToString & CallerVerifier.GetString2(-1144100262)
                    accessCommand.CommandText = SQLString
                    SQLCount = CStr(accessCommand.ExecuteScalar)

                    SQLString = CallerVerifier.GetString2(-1144355260) & DocNumber.ToString & CallerVerifier.GetString2(-1144100262)
                    accessCommand.CommandText = SQLString
                    Dim OrderItems As Boolean = CBool(accessCommand.ExecuteScalar)

                    SQLString = CallerVerifier.GetString2(-1144355303) & DocNumber.ToString & CallerVerifier.GetString2(-1144100262)
                    accessCommand.CommandText = SQLString
                    Dim Currency As Boolean = CBool(accessCommand.ExecuteScalar)

                    SQLString = CallerVerifier.GetString2(-1144349628) & LookUpEdit1.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    accessCommand.CommandText = SQLString
                    Dim DocId As Integer = CInt(accessCommand.ExecuteScalar)

                    ' The row lookups and silent rollbacks match the SQL Server branch exactly.
                    If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit1, String.Empty, False, False) Then

                        rowDt = FindRowByNumber(TableObjectRows, CInt(SearchLookUpEdit1.EditValue))

                        If rowDt Is Nothing Then
                            accessTransaction.Rollback() : Exit Sub
                        End If
                    End If

                    If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit2, String.Empty, False, False) Then

                        rowKt = FindRowByNumber(TableObjectRows, CInt(SearchLookUpEdit2.EditValue))

                        If rowKt Is Nothing Then
                            accessTransaction.Rollback() : Exit Sub
                        End If

                    End If

                    ' The object id, the dt row and the ObjectType rule behave exactly as in the
                    ' SQL Server branch.
                    Dim ObjectId As Integer = CInt(SearchLookUpEdit5.EditValue)
                    Dim rowObject As DataRow = FindRowByCode(dt, ObjectId)

                    If rowObject Is Nothing Then
                        accessTransaction.Rollback() : Exit Sub
                    End If

                    If ObjectType = 0 Then ObjectType = CInt(rowObject(CallerVerifier.GetString2(-1144354951)))

                    If ObjectType = 0 Then
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144355005)), rowObject(CallerVerifier.GetString2(-1144102463))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        accessTransaction.Rollback() : Exit Sub
                    End If

                    ChekLastId = 0

                    If OrderItems Then

                        SQLString = CallerVerifier.GetString2(-1144354656) & DocNumber.ToString & CallerVerifier.GetString2(-1144100262)
                        accessCommand.CommandText = SQLString
                        ' The same plus-one rule applies: a result of 41 gives 42, and no row
                        ' gives 1.
                        LastDocIn = CInt(accessCommand.ExecuteScalar) + 1

                    Else
                        SQLCount = String.Empty : LastDocIn = 0
                    End If

                    ' TypePayment and DebitAccount are chosen with the same validations and
                    ' fallbacks as in the SQL Server branch.
                    Dim TypePayment As String
                    If GridHelper.ValidateLookUpEdit(LookUpEdit2, String.Empty, False, False) Then
                        TypePayment = LookUpEdit2.EditValue.ToString
                    Else
                        TypePayment = CallerVerifier.GetString2(-1144224437)
                    End If

                    Dim DebitAccount As String

                    If GridHelper.ValidateLookUpEdit(LookUpEdit3, String.Empty, False, False) Then
                        DebitAccount = CStr(LookUpEdit3.EditValue)
                    Else
                        DebitAccount = CallerVerifier.GetString2(-1144224437)
                    End If


                    ' This header insert differs from the SQL Server one only in the fragments
                    ' around the date and time and in its closing fragment.
                    SQLString = CallerVerifier.GetString2(-1144354715) & ObjectId.ToString & CallerVerifier.GetString2(-1144066343) & ObjectType.ToString & CallerVerifier.GetString2(-1144120393) & LookUpEdit1.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(SQLCount) & CallerVerifier.GetString2(-1144016215) & IIf(LastDocIn = 0, CallerVerifier.GetString2(-1144224437), LastDocIn.ToString) & CallerVerifier.GetString2(-1144349237) & AppHelper.SwapDayMonthFormat(DateEdit1.Text) & CallerVerifier.GetString2(-1144349246) & TimeEdit1.Text & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(company) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(magazin) & CallerVerifier.GetString2(-1144016215) & IIf(DocId = 0, CallerVerifier.GetString2(-1144224437), DocId.ToString) & CallerVerifier.GetString2(-1144066343) & LookUpEdit3.EditValue & CallerVerifier.GetString2(-1144066343) & TypePayment & CallerVerifier.GetString2(-1144066343) & DebitAccount & CallerVerifier.GetString2(-1144066343) & IIf(DebitAccount = CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144099316), AppHelper.NormalizeDecimalPoint(CStr(TextEdit1.EditValue + TextEdit9.EditValue + TextEdit67.EditValue + GetTextEdit54().EditValue))) & CallerVerifier.GetString2(-1144066343) & IIf(MemoEdit1.Text.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(MemoEdit1.Text) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144349224)

                    accessCommand.CommandText = SQLString
                    accessCommand.ExecuteNonQuery()

                    ' The new id is read with an OleDb-specific fixed query on the same
                    ' transaction.
                    accessCommand.CommandText = CallerVerifier.GetString2(-1144349263)
                    ChekLastId = CInt(accessCommand.ExecuteScalar)

                    If ChekLastId > 0 Then

                        Selected.Add(ChekLastId)

                        ' The four lines are built with the same arguments as in the SQL Server
                        ' branch, so BuildInvoiceLine output is shared by both databases.
                        If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit1, String.Empty, False, False) Then
                            SQLString = BuildInvoiceLine(ChekLastId, rowDt, TextEdit5.Text, TextEdit3.Text, 1, CDec(TextEdit1.EditValue), Convert.ToDecimal(AppHelper.NormalizeDecimalComma(PercentLabel3.Text)), Currency)
                            If SQLString.Length > 0 Then
                                accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()
                            End If

                        End If

                        If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit2, String.Empty, False, False) Then

                            SQLString = BuildInvoiceLine(ChekLastId, rowKt, TextEdit4.Text, TextEdit2.Text, 1, CDec(TextEdit9.EditValue), Convert.ToDecimal(AppHelper.NormalizeDecimalComma(GetLabel1().Text)), Currency)
                            If SQLString.Length > 0 Then
                                accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()
                            End If

                        End If

                        If GridHelper.ValidateSearchLookUpEdit(GetSearchLookUp(), String.Empty, False, False) Then
                            SQLString = BuildInvoiceLine(ChekLastId, rowDt, GetTextEdit69().Text, GetTextEdit71().Text, 1, CDec(TextEdit67.EditValue), Convert.ToDecimal(AppHelper.NormalizeDecimalComma(GetLabel64().Text)), Currency)
                            If SQLString.Length > 0 Then
                                accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()
                            End If
                        End If

                        If GridHelper.ValidateSearchLookUpEdit(GetSearchLookUpEdit59(), String.Empty, False, False) Then
                            SQLString = BuildInvoiceLine(ChekLastId, rowDt, GetTextEdit56().Text, GetTextEdit58().Text, 1, CDec(GetTextEdit54().EditValue), Convert.ToDecimal(AppHelper.NormalizeDecimalComma(GetLabel51().Text)), Currency)
                            If SQLString.Length > 0 Then
                                accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()
                            End If
                        End If

                        If OrderItems Then

                            SQLString = CallerVerifier.GetString2(-1144354519) & LastDocIn & CallerVerifier.GetString2(-1144354543) & DocNumber.ToString & CallerVerifier.GetString2(-1144354075) & LastDocIn & CallerVerifier.GetString2(-1144354057)
                            accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                        End If

                        ' The follow-up sequence differs from the SQL Server one. The first
                        ' statement also embeds a path from DataAccess.BuildQualifiedPath, with
                        ' the same second argument used when the helper tables were loaded. The
                        ' four statements after it use OleDb-specific text.
                        SQLString = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348912) & ChekLastId.ToString & CallerVerifier.GetString2(-1144100262)
                        accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                        SQLString = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & ChekLastId.ToString
                        accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                        SQLString = CallerVerifier.GetString2(-1144299371) & ChekLastId.ToString & CallerVerifier.GetString2(-1144100262)
                        accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                        SQLString = CallerVerifier.GetString2(-1144298779) & ChekLastId.ToString & CallerVerifier.GetString2(-1144100262)
                        accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                        SQLString = CallerVerifier.GetString2(-1144298497) & ChekLastId.ToString & CallerVerifier.GetString2(-1144153456)
                        accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                        SQLString = CallerVerifier.GetString2(-1144298284) & ChekLastId.ToString & CallerVerifier.GetString2(-1144100262)
                        accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                        ' Three extra statements run under the same CodeChars check; the third
                        ' takes the id once rather than twice.
                        If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                            SQLString = CallerVerifier.GetString2(-1144298473) & ChekLastId.ToString & CallerVerifier.GetString2(-1144051193)
                            accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                            SQLString = CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297268) & ChekLastId.ToString & CallerVerifier.GetString2(-1144100262)
                            accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()


                            SQLString = CallerVerifier.GetString2(-1144296986) & ChekLastId.ToString & CallerVerifier.GetString2(-1144100262)
                            accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                        End If

                        ' This final statement is identical to the SQL Server one, again choosing
                        ' its value by Currency.
                        SQLString = CallerVerifier.GetString2(-1144350035) & IIf(Currency, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & ChekLastId.ToString & CallerVerifier.GetString2(-1144100262)
                        accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        accessTransaction.Rollback() : Exit Sub
                    End If

                    ' This is the OleDb second document, built with the same editors and field
                    ' rules as the SQL Server second document.
                    If GetEnableCheck.Checked Then

                        SQLString = CallerVerifier.GetString2(-1144349925) & LookUpEdit4.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        accessCommand.CommandText = SQLString
                        DocNumber = CInt(accessCommand.ExecuteScalar)
                        If DocNumber = 0 Then DocNumber = CInt(LookUpEdit4.EditValue)

                        SQLString = CallerVerifier.GetString2(-1144349518) & DocNumber.ToString & CallerVerifier.GetString2(-1144100262)
                        accessCommand.CommandText = SQLString
                        SQLCount = CStr(accessCommand.ExecuteScalar)

                        SQLString = CallerVerifier.GetString2(-1144355260) & DocNumber.ToString & CallerVerifier.GetString2(-1144100262)
                        accessCommand.CommandText = SQLString
                        OrderItems = CBool(accessCommand.ExecuteScalar)

                        SQLString = CallerVerifier.GetString2(-1144355303) & DocNumber.ToString & CallerVerifier.GetString2(-1144100262)
                        accessCommand.CommandText = SQLString
                        Currency = CBool(accessCommand.ExecuteScalar)

                        SQLString = CallerVerifier.GetString2(-1144349628) & LookUpEdit4.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        accessCommand.CommandText = SQLString
                        DocId = CInt(accessCommand.ExecuteScalar)

                        ' rowDt and rowKt are refreshed under the same validations that guard this
                        ' document's lines.
                        If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit3, String.Empty, False, False) Then

                            rowDt = FindRowByNumber(TableObjectRows, CInt(SearchLookUpEdit3.EditValue))

                            If rowDt Is Nothing Then
                                accessTransaction.Rollback() : Exit Sub
                            End If
                        End If

                        If GridHelper.ValidateSearchLookUpEdit(GetSearchLookUpEdit45(), String.Empty, False, False) Then

                            rowKt = FindRowByNumber(TableObjectRows, CInt(GetSearchLookUpEdit45().EditValue))

                            If rowKt Is Nothing Then
                                accessTransaction.Rollback() : Exit Sub
                            End If
                        End If

                        ObjectId = CInt(SearchLookUpEdit4.EditValue)
                        rowObject = FindRowByCode(dt, ObjectId)

                        If rowObject Is Nothing Then
                            accessTransaction.Rollback() : Exit Sub
                        End If

                        If ObjectTypeKt = 0 Then ObjectTypeKt = CInt(rowObject(CallerVerifier.GetString2(-1144354951)))

                        If ObjectTypeKt = 0 Then
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144355005)), rowObject(CallerVerifier.GetString2(-1144102463))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            accessTransaction.Rollback() : Exit Sub
                        End If

                        ChekLastIdKt = 0

                        If OrderItems Then

                            SQLString = CallerVerifier.GetString2(-1144354656) & DocNumber.ToString & CallerVerifier.GetString2(-1144100262)
                            accessCommand.CommandText = SQLString
                            LastDocIn = CInt(accessCommand.ExecuteScalar) + 1
                        Else
                            SQLCount = String.Empty : LastDocIn = 0
                        End If

                        ' Only the debit account is chosen again; TypePayment carries over from
                        ' the first document.
                        If GridHelper.ValidateLookUpEdit(GetSortLookUp(), String.Empty, False, False) Then
                            DebitAccount = CStr(GetSortLookUp().EditValue)
                        Else
                            DebitAccount = CallerVerifier.GetString2(-1144224437)
                        End If

                        ' The header layout matches the first OleDb insert, with the second
                        ' document's object, type, LookUpEdit4 value, debit account, amount and
                        ' memo.
                        SQLString = CallerVerifier.GetString2(-1144354715) & ObjectId.ToString & CallerVerifier.GetString2(-1144066343) & ObjectTypeKt.ToString & CallerVerifier.GetString2(-1144120393) & LookUpEdit4.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(SQLCount) & CallerVerifier.GetString2(-1144016215) & IIf(LastDocIn = 0, CallerVerifier.GetString2(-1144224437), LastDocIn.ToString) & CallerVerifier.GetString2(-1144349237) & AppHelper.SwapDayMonthFormat(DateEdit1.Text) & CallerVerifier.GetString2(-1144349246) & TimeEdit1.Text & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(company) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(magazin) & CallerVerifier.GetString2(-1144016215) & IIf(DocId = 0, CallerVerifier.GetString2(-1144224437), DocId.ToString) & CallerVerifier.GetString2(-1144066343) & LookUpEdit3.EditValue & CallerVerifier.GetString2(-1144066343) & TypePayment & CallerVerifier.GetString2(-1144066343) & DebitAccount & CallerVerifier.GetString2(-1144066343) & IIf(DebitAccount = CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144099316), AppHelper.NormalizeDecimalPoint(CStr(TextEdit8.EditValue + GetTextEdit40().EditValue))) & CallerVerifier.GetString2(-1144066343) & IIf(MemoEdit2.Text.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(MemoEdit2.Text) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144349224)

                        accessCommand.CommandText = SQLString
                        accessCommand.ExecuteNonQuery()

                        accessCommand.CommandText = CallerVerifier.GetString2(-1144349263)
                        ChekLastIdKt = CInt(accessCommand.ExecuteScalar)

                        If ChekLastIdKt > 0 Then

                            Selected.Add(ChekLastIdKt)

                            If GridHelper.ValidateSearchLookUpEdit(SearchLookUpEdit3, String.Empty, False, False) Then
                                SQLString = BuildInvoiceLine(ChekLastIdKt, rowDt, TextEdit6.Text, TextEdit7.Text, 1, CDec(TextEdit8.EditValue), Convert.ToDecimal(AppHelper.NormalizeDecimalComma(PercentLabel2.Text)), Currency)
                                If SQLString.Length > 0 Then
                                    accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()
                                End If

                            End If

                            If GridHelper.ValidateSearchLookUpEdit(GetSearchLookUpEdit45(), String.Empty, False, False) Then
                                SQLString = BuildInvoiceLine(ChekLastIdKt, rowKt, GetTextEdit42().Text, TextEdit44.Text, 1, CDec(GetTextEdit40().EditValue), Convert.ToDecimal(AppHelper.NormalizeDecimalComma(GetLabel36().Text)), Currency)
                                If SQLString.Length > 0 Then
                                    accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()
                                End If

                            End If

                            If OrderItems Then
                                SQLString = CallerVerifier.GetString2(-1144354519) & LastDocIn & CallerVerifier.GetString2(-1144354543) & DocNumber.ToString & CallerVerifier.GetString2(-1144354075) & LastDocIn & CallerVerifier.GetString2(-1144354057)
                                accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                            End If

                            ' The same OleDb follow-up sequence runs for ChekLastIdKt.
                            SQLString = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348912) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144100262)
                            accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                            SQLString = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & ChekLastIdKt.ToString
                            accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                            SQLString = CallerVerifier.GetString2(-1144299371) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144100262)
                            accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                            SQLString = CallerVerifier.GetString2(-1144298779) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144100262)
                            accessCommand.CommandText = SQLString
                            accessCommand.ExecuteNonQuery()

                            SQLString = CallerVerifier.GetString2(-1144298497) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144153456)
                            accessCommand.CommandText = SQLString
                            accessCommand.ExecuteNonQuery()

                            SQLString = CallerVerifier.GetString2(-1144298284) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144100262)
                            accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                SQLString = CallerVerifier.GetString2(-1144298473) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144051193)
                                accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                                SQLString = CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297268) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144100262)
                                accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()


                                SQLString = CallerVerifier.GetString2(-1144296986) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144100262)
                                accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                            End If

                            SQLString = CallerVerifier.GetString2(-1144350035) & IIf(Currency, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144100262)
                            accessCommand.CommandText = SQLString : accessCommand.ExecuteNonQuery()

                            ' Within this block the check is always true; the two statements
                            ' record the link in both directions, as in the SQL Server branch.
                            If GetEnableCheck.Checked Then
                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & ChekLastId.ToString & CallerVerifier.GetString2(-1144066343) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144066343) & IIf(GetEnableCheck().Checked, DataAccess.ExportFolderName, DataAccess.FalseText) & CallerVerifier.GetString2(-1144100262)
                                accessCommand.CommandText = DataAccess.ControlTypeName
                                accessCommand.ExecuteNonQuery()

                                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144349751) & ChekLastIdKt.ToString & CallerVerifier.GetString2(-1144066343) & ChekLastId.ToString & CallerVerifier.GetString2(-1144066343) & IIf(GetEnableCheck().Checked, DataAccess.ExportFolderName, DataAccess.FalseText) & CallerVerifier.GetString2(-1144100262)
                                accessCommand.CommandText = DataAccess.ControlTypeName
                                accessCommand.ExecuteNonQuery()
                            End If

                        Else
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            accessTransaction.Rollback() : Exit Sub
                        End If
                    End If


                    ' The confirmation step is the same as in the SQL Server branch: No is the
                    ' default button, and only Yes commits.
                    Try

                        SplashScreenManager.CloseForm(False)

                        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144349796)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                            accessTransaction.Commit()

                            SelectedText = GridHelper.JoinIntegerList(Selected, CallerVerifier.GetString2(-1144066343), True)

                            NotesLabel1.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144101411)) & CallerVerifier.GetString2(-1144118488) & Selected.Count.ToString : NotesLabel1.Visible = True

                            GridHelper.ShowWarningNotice(String.Empty)

                            ' ImportAndPrint runs only after the OleDb commit.
                            ImportAndPrint(ChekLastId, ChekLastIdKt)
                        Else
                            ' Declining discards both documents; Selected keeps its ids, but the
                            ' label stays hidden.
                            accessTransaction.Rollback()
                        End If

                    Catch ex As Exception
                        ' Here the rollback happens before the message is shown.
                        accessTransaction.Rollback() : XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Catch ex As Exception
                    ' The message comes first, then the rollback; the Finally below still closes
                    ' the connection.
                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error) : accessTransaction.Rollback() : Exit Sub
                Finally
                    ' The connection is closed on every exit from the inner Try, including each
                    ' silent Exit Sub.
                    accessConn.Close()
                End Try
            End If

        Catch ex As Exception
            ' Errors raised outside the inner handlers, such as while loading the helper tables or
            ' opening a connection, are shown through ShowTimedAlert with the value 10000 instead
            ' of a message box.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144297171) & ex.Message.ToString, 10000)
        Finally
            ' This runs after every path, including each early Exit Sub, so SimpleButton9 never
            ' stays disabled.
            SimpleButton9.Enabled = True
        End Try
    End Sub

End Class
