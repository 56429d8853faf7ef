' Posts each selected source row as a document inside one database transaction, after checks on
' the form's choices and a Yes answer to a confirmation. There are two paths: when
' DataAccess.IsDirty is set it uses a SqlClient connection, and otherwise it uses an OleDb
' connection on DataAccess2's connection string. The first path returns on every exit, so the
' second is never reached after it. For each id in _selectedFiles it finds the row in _firstTable,
' finds or creates a partner with one or two addresses, inserts a document header, writes one line
' per matching row of _secondTable, then runs follow-up statements keyed by the new document id.
' New ids collect in _selectedIds and are only shown, through _postedIdsText and BrowseButton,
' after the single Commit that follows the last row.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class BatchPostingForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs as an event handler but reads neither sender nor e; all input comes from the form's
    ''' controls and from the fields _selectedFiles, _firstTable, _secondTable and _currentRow.
    ''' Every Return before the first transaction is opened leaves the database untouched.
    ''' </summary>
    Private Sub PostSelectedOrders(sender As Object, e As EventArgs)
        Dim rowValues As String
        Dim fieldText As String
        Dim sql As String
        Dim sqlCommand As SqlCommand
        Dim oleCommand As OleDbCommand
        Dim itemSql As String
        Dim partnerId As Integer
        Dim taxRate As Decimal
        Dim unitPrice As Decimal
        Dim surname As String
        Dim placeId As Integer
        Dim itemRow As DataRowView
        Dim baseAmount As Decimal
        Dim nextNumber As Integer
        Dim oleTransaction As OleDbTransaction
        Dim optionalValue As String
        Dim sqlTransaction As SqlTransaction
        Dim netAmount As Decimal
        Dim articleId As Integer
        Dim addressIndex As Integer
        Dim noteText As String
        Dim taxAmount As Decimal
        ' The only local given a value at its declaration. It is advanced only when ShowLog is
        ' checked, so with ShowLog off every partner created in this call is written with the
        ' padded form of 0.
        Dim sequenceNumber As Integer = 0
        Dim addressId As Integer
        Dim extraValue As String
        Dim price As Decimal
        Dim grossUnitPrice As Decimal
        Dim typeValue As String
        Dim groupId As Integer
        Dim discount As Decimal
        Dim totalAmount As Decimal
        Dim numbered As Boolean
        Dim flagged As Boolean
        Dim prefix As String
        Dim documentId As Integer
        Dim typeId As Integer
        Dim lookupTable As DataTable
        Dim itemsView As DataView
        Dim sqlConnection As SqlConnection
        Dim index As Integer
        Dim oleConnection As OleDbConnection
        Dim idIndex As Integer
        Dim accountId As Integer
        Dim warehouseId As Integer
        Dim unitId As Integer
        Dim articleCode As String
        Dim firstLookup As String
        Dim secondLookup As String
        ' Written into every item line in the same position; nothing in this method assigns it a
        ' value other than zero.
        Dim zeroAmount As Decimal

        ' The start date is checked once, before any dialog or database work, even though it is
        ' used only when EnableCheck is unchecked. EndDate is checked later, and only when a
        ' partner has to be created.
        If Not IsDate(StartDate.EditValue) Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251103)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' ThemeChoice must hold a valid list entry because its EditValue is concatenated into
        ' several queries and into every header below. A failure here stops the method before the
        ' confirmation dialog.
        If Not GridHelper.ValidateLookUpEdit(ThemeChoice, String.Empty, False, False) Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144281064)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Posting is refused while RemoteSync reports that it is disabled; this message uses an
        ' error icon rather than the information icon of the two checks above.
        If RemoteSync.IsDisabled Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143169676)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' Resets the results of an earlier run. _postedIdsText and a visible BrowseButton are set
        ' again only after a successful commit, so a cancelled or failed run leaves the button
        ' hidden and the text empty.
        _selectedIds.Clear()

        _postedIdsText = String.Empty
        BrowseButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143170968))
        BrowseButton.Visible = False

        ' The number shown in the question is the count of entries in _selectedFiles. The default
        ' button is the second one (No), and No and Cancel both end the method, so only an
        ' explicit Yes starts posting.
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143169343)), _selectedFiles.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1143169492)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
            Return
        End If

        ' _recordText is built from 0 and an empty string; an empty result is treated as fatal and
        ' ends the method before any connection is opened.
        _recordText = DatabaseHelper.BuildRecordText(0, String.Empty)

        If _recordText = String.Empty Then
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143155260), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' All amounts start at zero and are assigned again for each item line; discount is never
        ' given any other value and is still written to every line.
        zeroAmount = 0D
        netAmount = 0D
        discount = 0D
        baseAmount = 0D
        taxAmount = 0D
        totalAmount = 0D
        typeValue = String.Empty
        optionalValue = String.Empty

        ' Both lookup strings are read once for the whole batch and copied, quote-escaped, into
        ' every document header of both paths.
        firstLookup = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355584))
        secondLookup = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355564))

        nextNumber = 0
        groupId = 0

        ' Set to Nothing first so the variable holds a value even when FillDataTable throws; on
        ' that failure the method returns anyway.
        lookupTable = Nothing

        Try
            ' lookupTable is loaded once and keyed on one column so FindRowIdByCode can resolve
            ' each row's code later. A load error or a missing key column shows the message for
            ' ten seconds and ends the method.
            lookupTable = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1142936675), CallerVerifier.GetString2(-1144397312))
            lookupTable.PrimaryKey = New DataColumn() {lookupTable.Columns(CallerVerifier.GetString2(-1143153839))}
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
            Return
        End Try

        _selectedIds.Clear()

        ' The bar counts rows, not percent: step 1 over the range 0 to the number of selected ids.
        ' After each PerformStep in a loop it shows how many rows have been reached, e.g. 3 of 10
        ' after the third row.
        ImportProgress.Properties.Step = 1
        ImportProgress.Properties.PercentView = False
        ImportProgress.Properties.Maximum = _selectedFiles.Length
        ImportProgress.Properties.Minimum = 0
        ImportProgress.EditValue = 0

        ' extraValue starts empty and is passed to every UpsertRecordSql and UpsertRecordOleDb
        ' call below. placeId is given a new value for each address written.
        placeId = 0
        extraValue = String.Empty

        ' Chooses the SqlClient path. Every exit from this branch goes through a Return or leaves
        ' the method by exception, so the OleDb code after End If runs only when IsDirty was false
        ' here.
        If DataAccess.IsDirty Then

            ' With ShowLog checked, the current sequence number is read through a query that
            ' embeds SecondText's value, the same value later used as the pad width. Any failure,
            ' including an empty SecondText whose EditValue is Nothing, is swallowed and leaves
            ' sequenceNumber at 0.
            If ShowLog.Checked Then
                Try
                    sequenceNumber = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143169228) & SecondText.EditValue.ToString & CallerVerifier.GetString2(-1144100262))
                Catch
                End Try
            End If

            ' The connection is created before the Try so the matching Finally can dispose it on
            ' every exit. Work not committed by then is not kept, because Commit is never reached
            ' on those exits.
            sqlConnection = New SqlConnection(DataAccess.ConnectionString)
            Try
            sqlCommand = New SqlCommand

            ' A connection that was just created is always closed, so this check always opens it.
            If sqlConnection.State = ConnectionState.Closed Then
                sqlConnection.Open()
            End If

            ' Every command below runs on this one transaction, including the work done by
            ' DataAccess.LookupOrInsertId and UpsertRecordSql. Those calls receive this same
            ' command object, so their writes roll back with the rest.
            sqlTransaction = sqlConnection.BeginTransaction
            sqlCommand.Connection = sqlConnection
            sqlCommand.Transaction = sqlTransaction

            ' ExecuteScalar returns Nothing when no row matches, and CInt(Nothing) is 0, so a type
            ' missing from that query falls back to the ThemeChoice value itself as typeId. A
            ' DBNull result would make CInt throw instead of falling back.
            sql = CallerVerifier.GetString2(-1144355073) & ThemeChoice.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
            sqlCommand.CommandText = sql
            typeId = CInt(sqlCommand.ExecuteScalar)

            If typeId = 0 Then
                typeId = CInt(ThemeChoice.EditValue)
            End If

            ' prefix, numbered and flagged are read once per batch from the type. CBool(Nothing)
            ' is False, so a type with no matching row counts as neither numbered nor flagged.
            sql = CallerVerifier.GetString2(-1144355187) & typeId.ToString & CallerVerifier.GetString2(-1144100262)
            sqlCommand.CommandText = sql
            prefix = CStr(sqlCommand.ExecuteScalar)

            sql = CallerVerifier.GetString2(-1144511328) & typeId.ToString & CallerVerifier.GetString2(-1144100262)
            sqlCommand.CommandText = sql
            ' numbered decides whether each document gets a running number; when it is False,
            ' prefix is cleared on every pass inside the loop.
            numbered = CBool(sqlCommand.ExecuteScalar)

            sql = CallerVerifier.GetString2(-1144355303) & typeId.ToString & CallerVerifier.GetString2(-1144100262)
            sqlCommand.CommandText = sql
            flagged = CBool(sqlCommand.ExecuteScalar)

            ' One pass per entry of _selectedFiles. Convert.ToInt32 throws on an entry that is not
            ' a whole number, such as the empty piece in "a,,b". That exception is not caught in
            ' this method, so the Finally disposes the connection without a commit.
            For index = 0 To _selectedFiles.Length - 1
                ' Rows.Find needs _firstTable to have a primary key. _currentRow is a form field,
                ' so the last row handled stays referenced after the method ends.
                _currentRow = _firstTable.Rows.Find(Convert.ToInt32(_selectedFiles(index)))

                ' A selected id with no row in _firstTable aborts the whole batch, including rows
                ' already posted in earlier passes, since all of them share the uncommitted
                ' transaction.
                If _currentRow Is Nothing Then
                    XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1142936764), _selectedFiles(index)), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sqlTransaction.Rollback()
                    Return
                End If

                ' DoEvents lets the form repaint and take input during the long loop, which also
                ' means other event handlers can run between rows.
                Application.DoEvents()
                ImportProgress.PerformStep()
                ImportProgress.Update()
                ' Shows the 1-based position, e.g. 1 for the first row; the Integer sum is
                ' converted to text implicitly.
                PathLabel.Text = index + 1
                PathLabel.Refresh()

                ' Looks for an existing partner by the row's partner key column, quote-escaped. No
                ' matching row gives 0 through CInt(Nothing).
                sql = CallerVerifier.GetString2(-1142936335) & AppHelper.EscapeQuotes(_currentRow(CallerVerifier.GetString2(-1143172903)).ToString) & CallerVerifier.GetString2(-1144101318)
                sqlCommand.CommandText = sql
                partnerId = CInt(sqlCommand.ExecuteScalar)

                ' A partner is created here only when the key column is above 0, no partner
                ' matched, and MinimizeCheck is on. VB's And does not short-circuit, so all three
                ' parts are always evaluated, including the late-bound comparison on the column
                ' value.
                If _currentRow(CallerVerifier.GetString2(-1143172903)) > 0 And partnerId = 0 And MinimizeCheck.Checked Then
                    ' These three checks run only when a partner has to be created. Each failure
                    ' rolls back every row posted so far in the batch, not just this one.
                    If Not IsDate(EndDate.EditValue) Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119735)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        sqlTransaction.Rollback()
                        Return
                    End If

                    If Not GridHelper.ValidateLookUpEdit(LevelChoice, String.Empty, False, False) Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119836)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        sqlTransaction.Rollback()
                        Return
                    End If

                    If Not GridHelper.ValidateLookUpEdit(ModeChoice, String.Empty, False, False) Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119423)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        sqlTransaction.Rollback()
                        Return
                    End If

                    ' sequenceNumber advances once per partner created, across all rows of the
                    ' batch. E.g. a read value of 41 gives 42 for the first new partner and 43 for
                    ' the next.
                    If ShowLog.Checked Then
                        sequenceNumber += 1
                    End If

                    ' The number is left-padded with zeros to the width held in SecondText: 42
                    ' with a width of 6 becomes "000042", while a width smaller than the digit
                    ' count leaves it unchanged. CInt throws if SecondText does not hold a number.
                    rowValues = CallerVerifier.GetString2(-1144101247) & sequenceNumber.ToString.PadLeft(CInt(SecondText.EditValue), "0"c) & CallerVerifier.GetString2(-1144016215)

                    ' With RememberCheck on, both name parts are upper-cased before
                    ' quote-escaping; they are joined by one fixed separator text into a single
                    ' value.
                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143172615)))
                    surname = CStr(_currentRow(CallerVerifier.GetString2(-1143172689)))
                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText)) & CallerVerifier.GetString2(-1144118488) & AppHelper.EscapeQuotes(IIf(RememberCheck.Checked, surname.ToUpper, surname)) & CallerVerifier.GetString2(-1144016215)

                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143119175)))
                    ' Each free text goes through TruncateWithWarning with its own limit given as
                    ' a Short: 20 for this column and 60 for the next. The remaining arguments are
                    ' passed as Nothing or empty.
                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 20S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1144168698)))
                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                    ' LevelChoice and ModeChoice were validated just above, so their values go
                    ' into the statement unquoted. EndDate's text is passed through
                    ' SwapDayMonthFormat before it is embedded.
                    fieldText = CStr(LevelChoice.EditValue)
                    rowValues += fieldText & CallerVerifier.GetString2(-1144066343)

                    fieldText = CStr(ModeChoice.EditValue)
                    rowValues += fieldText & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(EndDate.Text) & CallerVerifier.GetString2(-1144016215)

                    ' FourthChoice, ExtraChoice, GroupChoice and LanguageChoice are optional. A
                    ' valid choice is written as its value, and an empty or invalid one as a fixed
                    ' GetString2 text instead.
                    If GridHelper.ValidateLookUpEdit(FourthChoice, String.Empty, False, False) Then
                        optionalValue = CStr(FourthChoice.EditValue)
                    Else
                        optionalValue = CallerVerifier.GetString2(-1144224437)
                    End If

                    fieldText = optionalValue
                    rowValues += fieldText & CallerVerifier.GetString2(-1144066343)
                    ' NoteText, the row's partner key value and ServerText are text values and are
                    ' all quote-escaped before they enter the statement.
                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(Me.NoteText.Text) & CallerVerifier.GetString2(-1144016215)
                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(_currentRow(CallerVerifier.GetString2(-1143172903)).ToString) & CallerVerifier.GetString2(-1144016215)
                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(ServerText.Text) & CallerVerifier.GetString2(-1144016215)

                    If GridHelper.ValidateLookUpEdit(ExtraChoice, String.Empty, False, False) Then
                        rowValues += ExtraChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                    Else
                        ' The text used for an invalid ExtraChoice differs from the one used for
                        ' FourthChoice. It carries its own trailing separator, since a value
                        ' follows it.
                        rowValues += CallerVerifier.GetString2(-1144185920)
                    End If

                    If GridHelper.ValidateLookUpEdit(GroupChoice, String.Empty, False, False) Then
                        rowValues += GroupChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                    Else
                        rowValues += CallerVerifier.GetString2(-1144185920)
                    End If

                    If GridHelper.ValidateLookUpEdit(LanguageChoice, String.Empty, False, False) Then
                        ' LanguageChoice supplies the last value, so neither branch appends the
                        ' separator that the other optional values get.
                        rowValues += LanguageChoice.EditValue.ToString
                    Else
                        rowValues += CallerVerifier.GetString2(-1144224437)
                    End If

                    ' The values are wrapped in a fixed head and tail. This execution has no Try
                    ' of its own, unlike the guarded inserts in the AutoStart path, so a database
                    ' error leaves the method through the outer Finally.
                    fieldText = CallerVerifier.GetString2(-1142936385) & rowValues & CallerVerifier.GetString2(-1144100262)
                    sqlCommand.CommandText = fieldText
                    sqlCommand.ExecuteNonQuery()

                    ' The same follow-up query runs after every insert on this connection, and its
                    ' result is taken as the id of the row just inserted; here it replaces the 0
                    ' in partnerId.
                    sqlCommand.CommandText = CallerVerifier.GetString2(-1144354481)
                    partnerId = CInt(sqlCommand.ExecuteScalar)

                    ' Address 1 is always written for a new partner. Its text fields come from one
                    ' set of row columns with limits of 50, 60, 10, 50 and 60, in that order.
                    If partnerId > 0 Then
                        addressIndex = 1
                        rowValues = partnerId.ToString & CallerVerifier.GetString2(-1142936113) & addressIndex.ToString & CallerVerifier.GetString2(-1144016215)

                        fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739205)))
                        rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText), 50S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                        fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143119175)))
                        rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                        fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739196)))
                        rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 10S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                        fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739221)))
                        rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 50S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                        fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1144168698)))
                        rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                        fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739191)))
                        fieldText = CStr(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText))
                        ' The place text is upper-cased when RememberCheck is on. LookupOrInsertId
                        ' yields placeId with a limit of 40, and UpsertRecordSql then builds the
                        ' place value for the address from that text and that id.
                        placeId = CInt(DataAccess.LookupOrInsertId(sqlCommand, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), fieldText, 40S))
                        rowValues += UpsertRecordSql(sqlCommand, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), fieldText, CallerVerifier.GetString2(-1144117347), CStr(placeId), 40S, CallerVerifier.GetString2(-1144234784), extraValue) & CallerVerifier.GetString2(-1144066343)

                        If GridHelper.ValidateLookUpEdit(GroupChoice, String.Empty, False, False) Then
                            rowValues += GroupChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                        Else
                            rowValues += CallerVerifier.GetString2(-1144185920)
                        End If

                        If GridHelper.ValidateLookUpEdit(LanguageChoice, String.Empty, False, False) Then
                            rowValues += LanguageChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                        Else
                            rowValues += CallerVerifier.GetString2(-1144185920)
                        End If

                        ' A fixed tail closes the address values before execution; the address id
                        ' is then read with the same follow-up query as the partner id.
                        rowValues += CallerVerifier.GetString2(-1144260941)
                        fieldText = CallerVerifier.GetString2(-1142936150) & rowValues & CallerVerifier.GetString2(-1144100262)
                        sqlCommand.CommandText = fieldText
                        sqlCommand.ExecuteNonQuery()

                        sqlCommand.CommandText = CallerVerifier.GetString2(-1144354481)
                        ' addressId holds the first address's id until a second address is
                        ' written.
                        addressId = CInt(sqlCommand.ExecuteScalar)

                        ' A second address is written only when its first column is non-empty and
                        ' differs from the first address's column. Two equal values give a single
                        ' address, and addressIndex stays 1.
                        If _currentRow(CallerVerifier.GetString2(-1143739346)).ToString.Length > 0 Then
                            If _currentRow(CallerVerifier.GetString2(-1143739346)).ToString <> _currentRow(CallerVerifier.GetString2(-1143739205)).ToString Then

                                addressIndex += 1

                                ' The second address uses a different head text than the first,
                                ' index 2, and a second set of row columns; its fields keep the
                                ' same order and limits.
                                rowValues = partnerId.ToString & CallerVerifier.GetString2(-1142936298) & addressIndex.ToString & CallerVerifier.GetString2(-1144016215)

                                fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739346)))
                                rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText), 50S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                                fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143119175)))
                                rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                                fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739313)))
                                rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 10S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                                fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739298)))
                                rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 50S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                                fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1144168698)))
                                rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                                fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739268)))
                                fieldText = CStr(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText))
                                placeId = CInt(DataAccess.LookupOrInsertId(sqlCommand, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), fieldText, 40S))
                                rowValues += UpsertRecordSql(sqlCommand, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), fieldText, CallerVerifier.GetString2(-1144117347), CStr(placeId), 40S, CallerVerifier.GetString2(-1144234784), extraValue) & CallerVerifier.GetString2(-1144066343)

                                If GridHelper.ValidateLookUpEdit(GroupChoice, String.Empty, False, False) Then
                                    rowValues += GroupChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                Else
                                    rowValues += CallerVerifier.GetString2(-1144185920)
                                End If

                                If GridHelper.ValidateLookUpEdit(LanguageChoice, String.Empty, False, False) Then
                                    rowValues += LanguageChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                Else
                                    rowValues += CallerVerifier.GetString2(-1144185920)
                                End If

                                rowValues += CallerVerifier.GetString2(-1144260941)
                                fieldText = CallerVerifier.GetString2(-1142936150) & rowValues & CallerVerifier.GetString2(-1144100262)
                                sqlCommand.CommandText = fieldText
                                sqlCommand.ExecuteNonQuery()

                                sqlCommand.CommandText = CallerVerifier.GetString2(-1144354481)
                                ' addressId now holds the second address's id, so the link
                                ' statement below refers to the second address whenever one was
                                ' written.
                                addressId = CInt(sqlCommand.ExecuteScalar)

                            End If
                        End If

                        ' An id of 0 from the last address insert stops the batch. The message is
                        ' filled with the row's two name values and its partner key value.
                        If addressId = 0 Then
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143118628)), _currentRow(CallerVerifier.GetString2(-1143172615)), _currentRow(CallerVerifier.GetString2(-1143172689)), _currentRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            sqlTransaction.Rollback()
                            Return
                        End If

                        ' Links the partner to addressId. IsDirty was true when this branch was
                        ' entered, so the IIf is expected to pick its first text; the middle text
                        ' differs from the one used by the AutoStart link further down.
                        fieldText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & addressId.ToString & CallerVerifier.GetString2(-1143118835) & partnerId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCommand.CommandText = fieldText
                        sqlCommand.ExecuteNonQuery()
                    Else
                        ' Reached when the partner insert produced no positive id; the batch is
                        ' rolled back.
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143119514)), _currentRow(CallerVerifier.GetString2(-1143172615)), _currentRow(CallerVerifier.GetString2(-1143172689)), _currentRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        sqlTransaction.Rollback()
                        Return
                    End If
                End If

                ' A second way to find the partner that does not depend on the branch above. With
                ' AutoStartCheck on and still no partner, the full name, built exactly as it would
                ' be stored, is queried together with another row column.
                If partnerId = 0 And AutoStartCheck.Checked Then

                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143172615)))
                    surname = CStr(_currentRow(CallerVerifier.GetString2(-1143172689)))
                    fieldText = AppHelper.EscapeQuotes(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText)) & CallerVerifier.GetString2(-1144118488) & AppHelper.EscapeQuotes(IIf(RememberCheck.Checked, surname.ToUpper, surname))
                    sql = CallerVerifier.GetString2(-1143118825) & fieldText & CallerVerifier.GetString2(-1143118381) & AppHelper.EscapeQuotes(_currentRow(CallerVerifier.GetString2(-1144168698)).ToString) & CallerVerifier.GetString2(-1144101318)
                    sqlCommand.CommandText = sql
                    ' Because the name is upper-cased here the same way as on insert, a partner
                    ' created earlier with RememberCheck on can match again.
                    partnerId = CInt(sqlCommand.ExecuteScalar)

                    ' Only when this query also returns 0 is a partner created, after the same
                    ' three checks and with the same values as in the MinimizeCheck branch.
                    If partnerId = 0 Then
                        If Not IsDate(EndDate.EditValue) Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119735)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            sqlTransaction.Rollback()
                            Return
                        End If

                        If Not GridHelper.ValidateLookUpEdit(LevelChoice, String.Empty, False, False) Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119836)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            sqlTransaction.Rollback()
                            Return
                        End If

                        If Not GridHelper.ValidateLookUpEdit(ModeChoice, String.Empty, False, False) Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119423)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            sqlTransaction.Rollback()
                            Return
                        End If

                        If ShowLog.Checked Then
                            sequenceNumber += 1
                        End If

                        ' Same padded number as above; sequenceNumber continues from whichever
                        ' earlier rows created partners in this batch.
                        rowValues = CallerVerifier.GetString2(-1144101247) & sequenceNumber.ToString.PadLeft(CInt(SecondText.EditValue), "0"c) & CallerVerifier.GetString2(-1144016215)

                        fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143172615)))
                        surname = CStr(_currentRow(CallerVerifier.GetString2(-1143172689)))
                        rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText)) & CallerVerifier.GetString2(-1144118488) & AppHelper.EscapeQuotes(IIf(RememberCheck.Checked, surname.ToUpper, surname)) & CallerVerifier.GetString2(-1144016215)

                        fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143119175)))
                        rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 20S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                        fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1144168698)))
                        rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                        fieldText = CStr(LevelChoice.EditValue)
                        rowValues += fieldText & CallerVerifier.GetString2(-1144066343)

                        fieldText = CStr(ModeChoice.EditValue)
                        rowValues += fieldText & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(EndDate.Text) & CallerVerifier.GetString2(-1144016215)

                        If GridHelper.ValidateLookUpEdit(FourthChoice, String.Empty, False, False) Then
                            optionalValue = CStr(FourthChoice.EditValue)
                        Else
                            optionalValue = CallerVerifier.GetString2(-1144224437)
                        End If

                        fieldText = optionalValue
                        rowValues += fieldText & CallerVerifier.GetString2(-1144066343)
                        rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(Me.NoteText.Text) & CallerVerifier.GetString2(-1144016215)
                        rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(_currentRow(CallerVerifier.GetString2(-1143172903)).ToString) & CallerVerifier.GetString2(-1144016215)
                        rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(ServerText.Text) & CallerVerifier.GetString2(-1144016215)

                        If GridHelper.ValidateLookUpEdit(ExtraChoice, String.Empty, False, False) Then
                            rowValues += ExtraChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                        Else
                            rowValues += CallerVerifier.GetString2(-1144185920)
                        End If

                        If GridHelper.ValidateLookUpEdit(GroupChoice, String.Empty, False, False) Then
                            rowValues += GroupChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                        Else
                            rowValues += CallerVerifier.GetString2(-1144185920)
                        End If

                        If GridHelper.ValidateLookUpEdit(LanguageChoice, String.Empty, False, False) Then
                            rowValues += LanguageChoice.EditValue.ToString
                        Else
                            rowValues += CallerVerifier.GetString2(-1144224437)
                        End If

                        fieldText = CallerVerifier.GetString2(-1142936385) & rowValues & CallerVerifier.GetString2(-1144100262)

                        ' Here the insert and the id read have their own Try. A database error
                        ' shows its text and rolls back, instead of leaving the method through the
                        ' outer Finally.
                        Try
                            sqlCommand.CommandText = fieldText
                            sqlCommand.ExecuteNonQuery()

                            sqlCommand.CommandText = CallerVerifier.GetString2(-1144354481)
                            partnerId = CInt(sqlCommand.ExecuteScalar)
                        Catch ex As Exception
                            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            sqlTransaction.Rollback()
                            Return
                        End Try

                        ' The addresses are written with the same columns, limits and
                        ' second-address rule as in the MinimizeCheck branch.
                        If partnerId > 0 Then

                            addressIndex = 1
                            rowValues = partnerId.ToString & CallerVerifier.GetString2(-1142936113) & addressIndex.ToString & CallerVerifier.GetString2(-1144016215)

                            fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739205)))
                            rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText), 50S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                            fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143119175)))
                            rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                            fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739196)))
                            rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 10S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                            fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739221)))
                            rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 50S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                            fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1144168698)))
                            rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                            fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739191)))
                            fieldText = CStr(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText))
                            placeId = CInt(DataAccess.LookupOrInsertId(sqlCommand, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), fieldText, 40S))
                            rowValues += UpsertRecordSql(sqlCommand, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), fieldText, CallerVerifier.GetString2(-1144117347), CStr(placeId), 40S, CallerVerifier.GetString2(-1144234784), extraValue) & CallerVerifier.GetString2(-1144066343)

                            If GridHelper.ValidateLookUpEdit(GroupChoice, String.Empty, False, False) Then
                                rowValues += GroupChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                            Else
                                rowValues += CallerVerifier.GetString2(-1144185920)
                            End If

                            If GridHelper.ValidateLookUpEdit(LanguageChoice, String.Empty, False, False) Then
                                rowValues += LanguageChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                            Else
                                rowValues += CallerVerifier.GetString2(-1144185920)
                            End If

                            rowValues += CallerVerifier.GetString2(-1144260941)
                            fieldText = CallerVerifier.GetString2(-1142936150) & rowValues & CallerVerifier.GetString2(-1144100262)
                            sqlCommand.CommandText = fieldText
                            sqlCommand.ExecuteNonQuery()

                            sqlCommand.CommandText = CallerVerifier.GetString2(-1144354481)
                            addressId = CInt(sqlCommand.ExecuteScalar)

                            If _currentRow(CallerVerifier.GetString2(-1143739346)).ToString.Length > 0 Then
                                ' The second address is compared on the same two columns as
                                ' before, so identical values still produce only one address.
                                If _currentRow(CallerVerifier.GetString2(-1143739346)).ToString <> _currentRow(CallerVerifier.GetString2(-1143739205)).ToString Then

                                    addressIndex += 1

                                    rowValues = partnerId.ToString & CallerVerifier.GetString2(-1142936298) & addressIndex.ToString & CallerVerifier.GetString2(-1144016215)

                                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739346)))
                                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText), 50S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143119175)))
                                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739313)))
                                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 10S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739298)))
                                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 50S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1144168698)))
                                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739268)))
                                    fieldText = CStr(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText))
                                    placeId = CInt(DataAccess.LookupOrInsertId(sqlCommand, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), fieldText, 40S))
                                    rowValues += UpsertRecordSql(sqlCommand, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), fieldText, CallerVerifier.GetString2(-1144117347), CStr(placeId), 40S, CallerVerifier.GetString2(-1144234784), extraValue) & CallerVerifier.GetString2(-1144066343)

                                    If GridHelper.ValidateLookUpEdit(GroupChoice, String.Empty, False, False) Then
                                        rowValues += GroupChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                    Else
                                        rowValues += CallerVerifier.GetString2(-1144185920)
                                    End If

                                    If GridHelper.ValidateLookUpEdit(LanguageChoice, String.Empty, False, False) Then
                                        rowValues += LanguageChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                    Else
                                        rowValues += CallerVerifier.GetString2(-1144185920)
                                    End If

                                    rowValues += CallerVerifier.GetString2(-1144260941)
                                    fieldText = CallerVerifier.GetString2(-1142936150) & rowValues & CallerVerifier.GetString2(-1144100262)
                                    sqlCommand.CommandText = fieldText
                                    sqlCommand.ExecuteNonQuery()

                                    sqlCommand.CommandText = CallerVerifier.GetString2(-1144354481)
                                    addressId = CInt(sqlCommand.ExecuteScalar)

                                End If
                            End If

                            ' The link statement here uses a different middle text from the one in
                            ' the MinimizeCheck branch. addressId refers to the second address
                            ' when one was written.
                            fieldText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & addressId.ToString & CallerVerifier.GetString2(-1143118180) & partnerId.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlCommand.CommandText = fieldText
                            sqlCommand.ExecuteNonQuery()
                        Else
                            ' The insert produced no positive id; the batch is rolled back.
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143119514)), _currentRow(CallerVerifier.GetString2(-1143172615)), _currentRow(CallerVerifier.GetString2(-1143172689)), _currentRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            sqlTransaction.Rollback()
                            Return
                        End If
                    End If
                End If

                ' A row that still has no partner stops the whole batch here. This happens when
                ' nothing matched and neither creation option applied.
                If partnerId = 0 Then
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143118233)), _currentRow(CallerVerifier.GetString2(-1143172615)), _currentRow(CallerVerifier.GetString2(-1143172689)), _currentRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sqlTransaction.Rollback()
                    Return
                End If

                ' The partner's account is looked up next. A 0 result aborts the batch, and that
                ' message shows the partner id instead of the row's partner key value.
                sql = CallerVerifier.GetString2(-1142935817) & partnerId.ToString & CallerVerifier.GetString2(-1144100262)
                sqlCommand.CommandText = sql
                accountId = CInt(sqlCommand.ExecuteScalar)

                If accountId = 0 Then
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117936)), _currentRow(CallerVerifier.GetString2(-1143172615)), _currentRow(CallerVerifier.GetString2(-1143172689)), partnerId), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sqlTransaction.Rollback()
                    Return
                End If

                ' For a numbered type, the next number is the stored value plus one, e.g. a stored
                ' 100 gives 101. It is read again on every pass, so it sees statements executed
                ' earlier in this same transaction.
                If numbered Then
                    sql = CallerVerifier.GetString2(-1144354656) & typeId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlCommand.CommandText = sql
                    nextNumber = CInt(sqlCommand.ExecuteScalar)

                    nextNumber += 1
                Else
                    ' An unnumbered type clears prefix and uses 0, which the header writes as a
                    ' fixed text instead of a number.
                    prefix = String.Empty
                    nextNumber = 0
                End If

                ' The warehouse id is read from the ThemeChoice value on every pass; a result of 0
                ' is written as a fixed text in the header.
                sql = CallerVerifier.GetString2(-1144354850) & ThemeChoice.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                sqlCommand.CommandText = sql
                warehouseId = CInt(sqlCommand.ExecuteScalar)

                ' typeValue is set again on every pass: the TypeChoice value when valid, otherwise
                ' a fixed text.
                If GridHelper.ValidateLookUpEdit(TypeChoice, String.Empty, False, False) Then
                    typeValue = CStr(TypeChoice.EditValue)
                Else
                    typeValue = CallerVerifier.GetString2(-1144224437)
                End If

                ' groupId comes from lookupTable through the row's code. A result of 0 is written
                ' as a fixed text and also skips the group statement after the lines.
                groupId = FindRowIdByCode(lookupTable, CStr(_currentRow(CallerVerifier.GetString2(-1143739642))))

                ' The note is a fixed text, then the row key left-padded to seven digits, then a
                ' separator and another row column; e.g. key 123 becomes "0000123".
                noteText = CallerVerifier.GetString2(-1143114798) & _currentRow(CallerVerifier.GetString2(-1143174185)).ToString.PadLeft(7, "0"c) & CallerVerifier.GetString2(-1144108132) & _currentRow(CallerVerifier.GetString2(-1143739163))

                ' The header takes partner, account, the ThemeChoice value, prefix and number,
                ' then the date and the current time. The date is StartDate when EnableCheck is
                ' unchecked and today when it is checked, both through SwapDayMonthFormat.
                ' ThirdChoice is not validated here, so its EditValue must not be Nothing or
                ' ToString throws.
                sql = CallerVerifier.GetString2(-1142935875) & partnerId.ToString & CallerVerifier.GetString2(-1144066343) & accountId.ToString & CallerVerifier.GetString2(-1144120393) & ThemeChoice.EditValue.ToString &
                    CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(prefix) & CallerVerifier.GetString2(-1144016215) & IIf(nextNumber = 0, CallerVerifier.GetString2(-1144224437), nextNumber.ToString) & CallerVerifier.GetString2(-1144185606) &
                    IIf(Not EnableCheck.Checked, AppHelper.SwapDayMonthFormat(StartDate.Text), AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate)) & CallerVerifier.GetString2(-1144252568) & AppHelper.GetTimeOfDayText & CallerVerifier.GetString2(-1144354406) & typeValue & CallerVerifier.GetString2(-1144066343) &
                    ThirdChoice.EditValue.ToString & CallerVerifier.GetString2(-1144120393) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(firstLookup) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(secondLookup) & CallerVerifier.GetString2(-1144016215) & IIf(warehouseId = 0, CallerVerifier.GetString2(-1144224437), warehouseId.ToString) & CallerVerifier.GetString2(-1144066343) &
                    IIf(groupId = 0, CallerVerifier.GetString2(-1144224437), groupId.ToString) & CallerVerifier.GetString2(-1144066343) & _currentRow(CallerVerifier.GetString2(-1143174185)) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(noteText) & CallerVerifier.GetString2(-1143165451) & CallerVerifier.GetString2(-1143406414)
                sqlCommand.CommandText = sql
                ' The row key is embedded unquoted after the group value, so it must already be in
                ' a form the statement accepts.
                sqlCommand.ExecuteNonQuery()

                ' The new header's id is read with the shared follow-up query; only a positive id
                ' lets lines be written.
                sqlCommand.CommandText = CallerVerifier.GetString2(-1144354481)
                documentId = CInt(sqlCommand.ExecuteScalar)

                ' The id is recorded before the lines are written. It reaches the user only
                ' through _postedIdsText after the commit.
                If documentId > 0 Then
                    _selectedIds.Add(documentId)

                    ' Setting RowFilter changes the shared default view of _secondTable, and the
                    ' filter stays on the last row's key after the method ends.
                    itemsView = _secondTable.DefaultView
                    itemsView.RowFilter = CallerVerifier.GetString2(-1142935604) & _currentRow(CallerVerifier.GetString2(-1143174185)) & CallerVerifier.GetString2(-1144100262)

                    For Each itemRow In itemsView
                        ' The key is compared again although the filter already limits the view to
                        ' it, and lines whose amount column is 0 are skipped. That non-zero amount
                        ' is what the rate division in the Else branch below relies on.
                        If _currentRow(CallerVerifier.GetString2(-1143174185)) = itemRow(CallerVerifier.GetString2(-1143174185)) And itemRow(CallerVerifier.GetString2(-1143739638)) <> 0 Then
                            articleCode = CStr(itemRow(CallerVerifier.GetString2(-1143130238)))

                            ' Codes that start with a fixed prefix carry their article id in
                            ' another item column. Any other code is looked up by its
                            ' quote-escaped text.
                            If itemRow(CallerVerifier.GetString2(-1143130238)).ToString.StartsWith(CallerVerifier.GetString2(-1144104199)) Then
                                articleId = CInt(itemRow(CallerVerifier.GetString2(-1144622751)))
                            Else
                                sql = CallerVerifier.GetString2(-1142935599) & AppHelper.EscapeQuotes(itemRow(CallerVerifier.GetString2(-1143130238)).ToString) & CallerVerifier.GetString2(-1144101318)
                                sqlCommand.CommandText = sql
                                articleId = CInt(sqlCommand.ExecuteScalar)
                            End If

                            If articleId = 0 Then
                                ' No article for the code aborts the batch, and the code is shown
                                ' in the message.
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117373)), itemRow(CallerVerifier.GetString2(-1143130238))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                sqlTransaction.Rollback()
                                Return
                            End If

                            ' itemSql is built in column order: document id, article id and the
                            ' line's text, then unitId, taxRate, the quantity, unitPrice,
                            ' grossUnitPrice, and finally the amounts and the flag text.
                            itemSql = CallerVerifier.GetString2(-1143114613) & documentId.ToString & CallerVerifier.GetString2(-1144066343) & CStr(articleId)

                            noteText = CStr(itemRow(CallerVerifier.GetString2(-1144117929)))

                            itemSql += CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(noteText) & CallerVerifier.GetString2(-1144101247)

                            sql = CallerVerifier.GetString2(-1143406181) & CStr(articleId) & CallerVerifier.GetString2(-1144100262)
                            sqlCommand.CommandText = sql

                            ' No row gives 0 through CInt and is accepted. A DBNull result or a
                            ' database error lands in the Catch, which shows the line's text and
                            ' rolls back the batch.
                            Try
                                unitId = CInt(sqlCommand.ExecuteScalar)
                                itemSql += CallerVerifier.GetString2(-1144066343) & unitId.ToString
                            Catch
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117217)), noteText), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                sqlTransaction.Rollback()
                                Return
                            End Try

                            ' With the item's tax column at 0, the line amount is treated as
                            ' including tax. The rate comes from the article through a query that
                            ' embeds MainMenuHelper.EditionName, and the net is worked back out:
                            ' amount 120 with rate 20 and TaxPrecision 2 gives 120 / 1.2 = 100.00.
                            If itemRow(CallerVerifier.GetString2(-1143739591)) = 0 Then

                                sql = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & CStr(articleId) & CallerVerifier.GetString2(-1144100262)
                                sqlCommand.CommandText = sql
                                taxRate = CDec(sqlCommand.ExecuteScalar)
                                itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(taxRate)

                                baseAmount = Math.Round(itemRow(CallerVerifier.GetString2(-1143739638)) / (1 + taxRate / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                netAmount = baseAmount

                                ' The quantity is the divisor, e.g. 100 over 4 gives a unit price
                                ' of 25. A quantity of 0 makes the division or its conversion to
                                ' Decimal throw, and that is not caught in this method.
                                price = netAmount / itemRow(CallerVerifier.GetString2(-1144123356))
                                itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(itemRow(CallerVerifier.GetString2(-1144123356)))

                                unitPrice = price
                                itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(unitPrice)

                                ' The gross unit price adds the rate to the net unit price: 25 +
                                ' 25 × 20 / 100 = 30. It is not rounded.
                                grossUnitPrice = unitPrice + unitPrice * taxRate / 100
                                itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(grossUnitPrice)

                                discount = 0D

                                ' discount is 0, so the base stays the rounded net. Tax and total
                                ' are rounded separately with AwayFromZero; continuing the
                                ' example, tax is 100 × 0.20 = 20.00 and total is 120.00.
                                baseAmount = Math.Round(netAmount - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                taxAmount = Math.Round(baseAmount * (taxRate / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                totalAmount = Math.Round(baseAmount + taxAmount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)

                            Else
                                ' Otherwise the stored unit price is used and the rate is
                                ' recovered from the tax and amount columns. The amount is
                                ' non-zero here because of the check on the line filter.
                                price = CDec(itemRow(CallerVerifier.GetString2(-1144234504)))

                                ' The rate is rounded to two places before use: tax 20 on an
                                ' amount of 120 gives 16.67.
                                taxRate = Math.Round(itemRow(CallerVerifier.GetString2(-1143739591)) / itemRow(CallerVerifier.GetString2(-1143739638)) * 100, 2, MidpointRounding.AwayFromZero)
                                itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(taxRate)

                                itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(itemRow(CallerVerifier.GetString2(-1144123356)))

                                unitPrice = price
                                itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(unitPrice)

                                grossUnitPrice = unitPrice + unitPrice * taxRate / 100
                                itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(grossUnitPrice)

                                ' Net is unit price times quantity, e.g. 25 × 4 = 100. Tax is then
                                ' taken from the rounded rate, not the exact ratio: 100 × 0.1667 =
                                ' 16.67, for a total of 116.67 at TaxPrecision 2.
                                netAmount = unitPrice * CDec(itemRow(CallerVerifier.GetString2(-1144123356)))
                                discount = 0D

                                baseAmount = Math.Round(netAmount - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                taxAmount = Math.Round(baseAmount * (taxRate / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                totalAmount = Math.Round(baseAmount + taxAmount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)

                            End If

                            ' The amounts are appended in the order net, tax, total, the fixed
                            ' zero and the discount, each through NormalizeDecimalPoint.
                            itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(netAmount)
                            itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(taxAmount)
                            itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(totalAmount)
                            itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(zeroAmount)
                            itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(discount)
                            ' The type's flagged setting picks one of two fixed texts for the last
                            ' value, and a fixed tail closes the line statement.
                            itemSql += CallerVerifier.GetString2(-1144066343) & IIf(flagged, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144150650)
                            sqlCommand.CommandText = itemSql

                            sqlCommand.ExecuteNonQuery()
                        End If
                    Next

                    ' For a numbered type, a statement carrying nextNumber and typeId runs once
                    ' per document, after its lines and still inside the transaction.
                    If numbered Then
                        sql = CallerVerifier.GetString2(-1144354519) & CStr(nextNumber) & CallerVerifier.GetString2(-1144354543) & typeId.ToString & CallerVerifier.GetString2(-1144354075) & CStr(nextNumber) & CallerVerifier.GetString2(-1144354057)
                        sqlCommand.CommandText = sql

                        sqlCommand.ExecuteNonQuery()
                    End If

                    ' The follow-up statements for the document each embed
                    ' FormLauncher.ColorSchemeIndex and documentId and run in this fixed order.
                    ' None of them has its own Try, so a failure leaves the method uncommitted.
                    sql = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & documentId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlCommand.CommandText = sql

                    sqlCommand.ExecuteNonQuery()

                    ' This statement ends with the document id and has no fixed tail after it.
                    sql = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & documentId.ToString
                    sqlCommand.CommandText = sql

                    sqlCommand.ExecuteNonQuery()

                    ' This statement, keyed only by the document id, runs only when the row's code
                    ' resolved to a positive groupId.
                    If groupId > 0 Then
                        sql = CallerVerifier.GetString2(-1143406328) & documentId.ToString
                        sqlCommand.CommandText = sql

                        sqlCommand.ExecuteNonQuery()
                    End If

                    ' The next three statements are keyed by the document id and run for every
                    ' document, whatever its type settings.
                    sql = CallerVerifier.GetString2(-1144353112) & documentId.ToString & CallerVerifier.GetString2(-1144253922)
                    sqlCommand.CommandText = sql

                    sqlCommand.ExecuteNonQuery()

                    sql = CallerVerifier.GetString2(-1142158361) & documentId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlCommand.CommandText = sql

                    sqlCommand.ExecuteNonQuery()

                    sql = CallerVerifier.GetString2(-1144509953) & documentId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlCommand.CommandText = sql

                    sqlCommand.ExecuteNonQuery()

                    sql = CallerVerifier.GetString2(-1144351891) & documentId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlCommand.CommandText = sql

                    sqlCommand.ExecuteNonQuery()

                    ' Three more statements run only when the entry of FormLauncher.CodeChars at
                    ' index 1 equals a fixed text.
                    If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then
                        sql = CallerVerifier.GetString2(-1144351625) & documentId.ToString & CallerVerifier.GetString2(-1144051193)
                        sqlCommand.CommandText = sql
                        sqlCommand.ExecuteNonQuery()

                        ' The middle statement of that group writes FormLauncher.PendingAmount
                        ' twice, both times through NormalizeDecimalPoint.
                        sql = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & documentId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCommand.CommandText = sql
                        sqlCommand.ExecuteNonQuery()

                        sql = CallerVerifier.GetString2(-1144350654) & documentId.ToString & CallerVerifier.GetString2(-1144350345) & documentId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCommand.CommandText = sql

                        sqlCommand.ExecuteNonQuery()
                    End If

                    ' The last statement for the document uses DataAccess.ExportFolderName when
                    ' the type is flagged, and a fixed text otherwise.
                    sql = CallerVerifier.GetString2(-1144350035) & IIf(flagged, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & documentId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlCommand.CommandText = sql

                    sqlCommand.ExecuteNonQuery()
                Else
                    ' A header that yields no positive id ends the method with a warning. This
                    ' Return does not call Rollback; the Finally disposes the connection, and
                    ' Commit is never reached.
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
            Next

            ' Reached only after every selected row was posted; the commit happens once for the
            ' whole batch.
            Try

                ' Partners, addresses, places, headers and lines created for all rows become
                ' permanent together at this point.
                sqlTransaction.Commit()

                ' The ids are joined with a fixed separator text, using the same call the OleDb
                ' path makes.
                _postedIdsText = GridHelper.JoinIntegerList(_selectedIds, CallerVerifier.GetString2(-1144066343), True)

                ' The button shows its caption, the separator used between name parts, and the
                ' count; 12 posted documents give the caption followed by 12.
                BrowseButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143170968)) & CallerVerifier.GetString2(-1144118488) & _selectedIds.Count.ToString

                BrowseButton.Visible = True

                ' The notice is shown with an empty string. This path then returns without the
                ' optional sync step that the OleDb path runs after its commit.
                GridHelper.ShowWarningNotice(String.Empty)

                Return
            Catch ex As Exception
                ' The Catch rolls back and shows the exception's text; either way the method ends
                ' here.
                sqlTransaction.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Finally
            End Try
            Finally
                ' Disposes the SQL connection on every exit from the try block, whether by Return
                ' or by exception.
                sqlConnection.Dispose()
            End Try
        End If

        ' The OleDb path reads the current sequence number with the same query. As before, any
        ' failure is swallowed and leaves sequenceNumber at 0.
        If ShowLog.Checked Then

            Try
                sequenceNumber = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143169228) & SecondText.EditValue.ToString & CallerVerifier.GetString2(-1144100262))
            Catch
            End Try

        End If

        ' This path uses DataAccess2's connection string with OleDb types. Its steps follow the
        ' SQL path, but several query texts differ and a few statements per document are added.
        oleConnection = New OleDbConnection(DataAccess2.ConnectionString)
        Try
        oleCommand = New OleDbCommand

        If oleConnection.State = ConnectionState.Closed Then
            ' The newly created connection is always closed, so it is always opened here.
            oleConnection.Open()
        End If

        ' As on the SQL path, all commands share one transaction, and the helpers receive the same
        ' command object.
        oleTransaction = oleConnection.BeginTransaction
        oleCommand.Connection = oleConnection
        oleCommand.Transaction = oleTransaction

        ' The type query text differs from the SQL path's, but the fallback to the ThemeChoice
        ' value on 0 is the same.
        sql = CallerVerifier.GetString2(-1144349925) & ThemeChoice.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
        oleCommand.CommandText = sql
        typeId = CInt(oleCommand.ExecuteScalar)

        If typeId = 0 Then
            typeId = CInt(ThemeChoice.EditValue)
        End If

        sql = CallerVerifier.GetString2(-1144349518) & typeId.ToString & CallerVerifier.GetString2(-1144100262)
        oleCommand.CommandText = sql
        prefix = CStr(oleCommand.ExecuteScalar)

        ' The numbered and flagged queries reuse the same texts as on the SQL path.
        sql = CallerVerifier.GetString2(-1144511328) & typeId.ToString & CallerVerifier.GetString2(-1144100262)
        oleCommand.CommandText = sql
        numbered = CBool(oleCommand.ExecuteScalar)

        sql = CallerVerifier.GetString2(-1144355303) & typeId.ToString & CallerVerifier.GetString2(-1144100262)
        oleCommand.CommandText = sql
        flagged = CBool(oleCommand.ExecuteScalar)

        ' The same per-row steps as the SQL loop. Every early Return rolls back first, except the
        ' case of a header with no positive id.
        For index = 0 To _selectedFiles.Length - 1
            _currentRow = _firstTable.Rows.Find(Convert.ToInt32(_selectedFiles(index)))

            ' A missing row aborts the batch, exactly as on the SQL path.
            If _currentRow Is Nothing Then
                XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1142936764), _selectedFiles(index)), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                oleTransaction.Rollback()
                Return
            End If

            ' Progress continues from 0 here, because the bar was prepared before the branch and
            ' the SQL loop did not run.
            Application.DoEvents()
            ImportProgress.PerformStep()
            ImportProgress.Update()
            PathLabel.Text = index + 1
            PathLabel.Refresh()

            sql = CallerVerifier.GetString2(-1142936335) & AppHelper.EscapeQuotes(_currentRow(CallerVerifier.GetString2(-1143172903)).ToString) & CallerVerifier.GetString2(-1144101318)
            oleCommand.CommandText = sql
            partnerId = CInt(oleCommand.ExecuteScalar)

            ' The MinimizeCheck branch. Unlike its SQL counterpart, the partner insert below is
            ' guarded by its own Try.
            If _currentRow(CallerVerifier.GetString2(-1143172903)) > 0 And partnerId = 0 And MinimizeCheck.Checked Then

                If Not IsDate(EndDate.EditValue) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119735)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    oleTransaction.Rollback()
                    Return
                End If

                If Not GridHelper.ValidateLookUpEdit(LevelChoice, String.Empty, False, False) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119836)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    oleTransaction.Rollback()
                    Return
                End If

                If Not GridHelper.ValidateLookUpEdit(ModeChoice, String.Empty, False, False) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119423)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    oleTransaction.Rollback()
                    Return
                End If

                If ShowLog.Checked Then
                    sequenceNumber += 1
                End If

                ' The same zero-padded number as on the SQL path, continuing from the value read
                ' at the start of this path.
                rowValues = CallerVerifier.GetString2(-1144101247) & sequenceNumber.ToString.PadLeft(CInt(SecondText.EditValue), "0"c) & CallerVerifier.GetString2(-1144016215)

                fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143172615)))
                surname = CStr(_currentRow(CallerVerifier.GetString2(-1143172689)))
                rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText)) & CallerVerifier.GetString2(-1144118488) & AppHelper.EscapeQuotes(IIf(RememberCheck.Checked, surname.ToUpper, surname)) & CallerVerifier.GetString2(-1144016215)

                fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143119175)))
                rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 20S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1144168698)))
                rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                fieldText = CStr(LevelChoice.EditValue)
                rowValues += fieldText & CallerVerifier.GetString2(-1144066343)

                fieldText = CStr(ModeChoice.EditValue)
                rowValues += fieldText & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(EndDate.Text) & CallerVerifier.GetString2(-1144016215)

                If GridHelper.ValidateLookUpEdit(FourthChoice, String.Empty, False, False) Then
                    optionalValue = CStr(FourthChoice.EditValue)
                Else
                    optionalValue = CallerVerifier.GetString2(-1144224437)
                End If

                fieldText = optionalValue
                rowValues += fieldText & CallerVerifier.GetString2(-1144066343)
                rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(Me.NoteText.Text) & CallerVerifier.GetString2(-1144016215)
                rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(_currentRow(CallerVerifier.GetString2(-1143172903)).ToString) & CallerVerifier.GetString2(-1144016215)
                rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(ServerText.Text) & CallerVerifier.GetString2(-1144016215)

                If GridHelper.ValidateLookUpEdit(ExtraChoice, String.Empty, False, False) Then
                    rowValues += ExtraChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                Else
                    rowValues += CallerVerifier.GetString2(-1144185920)
                End If

                If GridHelper.ValidateLookUpEdit(GroupChoice, String.Empty, False, False) Then
                    rowValues += GroupChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                Else
                    rowValues += CallerVerifier.GetString2(-1144185920)
                End If

                If GridHelper.ValidateLookUpEdit(LanguageChoice, String.Empty, False, False) Then
                    rowValues += LanguageChoice.EditValue.ToString
                Else
                    rowValues += CallerVerifier.GetString2(-1144224437)
                End If

                fieldText = CallerVerifier.GetString2(-1142936385) & rowValues & CallerVerifier.GetString2(-1144100262)

                ' A failed insert or a failed id read shows the exception's text and rolls back
                ' the batch.
                Try

                    oleCommand.CommandText = fieldText
                    oleCommand.ExecuteNonQuery()

                    ' New ids on this path come from the OleDb path's own follow-up query text,
                    ' which is used after every insert here.
                    oleCommand.CommandText = CallerVerifier.GetString2(-1144349263)
                    partnerId = CInt(oleCommand.ExecuteScalar)

                Catch ex As Exception
                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    oleTransaction.Rollback()
                    Return
                End Try

                ' Address 1 and the optional address 2 are written as on the SQL path, but place
                ' values go through UpsertRecordOleDb with the OleDb command.
                If partnerId > 0 Then
                    addressIndex = 1
                    rowValues = partnerId.ToString & CallerVerifier.GetString2(-1142936113) & addressIndex.ToString & CallerVerifier.GetString2(-1144016215)

                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739205)))
                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText), 50S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143119175)))
                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739196)))
                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 10S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739221)))
                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 50S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1144168698)))
                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739191)))
                    fieldText = CStr(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText))
                    ' LookupOrInsertId receives the OleDb command here, so its work belongs to the
                    ' OleDb transaction.
                    placeId = CInt(DataAccess.LookupOrInsertId(oleCommand, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), fieldText, 40S))
                    rowValues += UpsertRecordOleDb(oleCommand, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), fieldText, CallerVerifier.GetString2(-1144117347), CStr(placeId), 40S, CallerVerifier.GetString2(-1144234784), extraValue) & CallerVerifier.GetString2(-1144066343)

                    If GridHelper.ValidateLookUpEdit(GroupChoice, String.Empty, False, False) Then
                        rowValues += GroupChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                    Else
                        rowValues += CallerVerifier.GetString2(-1144185920)
                    End If

                    If GridHelper.ValidateLookUpEdit(LanguageChoice, String.Empty, False, False) Then
                        rowValues += LanguageChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                    Else
                        rowValues += CallerVerifier.GetString2(-1144185920)
                    End If

                    rowValues += CallerVerifier.GetString2(-1144260941)
                    fieldText = CallerVerifier.GetString2(-1142936150) & rowValues & CallerVerifier.GetString2(-1144100262)
                    oleCommand.CommandText = fieldText
                    oleCommand.ExecuteNonQuery()

                    oleCommand.CommandText = CallerVerifier.GetString2(-1144349263)
                    addressId = CInt(oleCommand.ExecuteScalar)

                    ' The same rule for a second address: a non-empty column that differs from the
                    ' first address's column.
                    If _currentRow(CallerVerifier.GetString2(-1143739346)).ToString.Length > 0 Then
                        If _currentRow(CallerVerifier.GetString2(-1143739346)).ToString <> _currentRow(CallerVerifier.GetString2(-1143739205)).ToString Then

                            addressIndex += 1

                            rowValues = partnerId.ToString & CallerVerifier.GetString2(-1142936298) & addressIndex.ToString & CallerVerifier.GetString2(-1144016215)

                            fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739346)))
                            rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText), 50S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                            fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143119175)))
                            rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                            fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739313)))
                            rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 10S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                            fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739298)))
                            rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 50S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                            fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1144168698)))
                            rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                            fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739268)))
                            fieldText = CStr(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText))
                            placeId = CInt(DataAccess.LookupOrInsertId(oleCommand, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), fieldText, 40S))
                            rowValues += UpsertRecordOleDb(oleCommand, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), fieldText, CallerVerifier.GetString2(-1144117347), CStr(placeId), 40S, CallerVerifier.GetString2(-1144234784), extraValue) & CallerVerifier.GetString2(-1144066343)

                            If GridHelper.ValidateLookUpEdit(GroupChoice, String.Empty, False, False) Then
                                rowValues += GroupChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                            Else
                                rowValues += CallerVerifier.GetString2(-1144185920)
                            End If

                            If GridHelper.ValidateLookUpEdit(LanguageChoice, String.Empty, False, False) Then
                                rowValues += LanguageChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                            Else
                                rowValues += CallerVerifier.GetString2(-1144185920)
                            End If

                            rowValues += CallerVerifier.GetString2(-1144260941)
                            fieldText = CallerVerifier.GetString2(-1142936150) & rowValues & CallerVerifier.GetString2(-1144100262)
                            oleCommand.CommandText = fieldText
                            oleCommand.ExecuteNonQuery()

                            oleCommand.CommandText = CallerVerifier.GetString2(-1144349263)
                            addressId = CInt(oleCommand.ExecuteScalar)

                        End If
                    End If

                    ' A 0 from the last address insert aborts the batch.
                    If addressId = 0 Then
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143118628)), _currentRow(CallerVerifier.GetString2(-1143172615)), _currentRow(CallerVerifier.GetString2(-1143172689)), _currentRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        oleTransaction.Rollback()
                        Return
                    End If

                    ' IIf reads IsDirty again. It was false when the method branched, so the
                    ' second text is the one expected on this path.
                    fieldText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & addressId.ToString & CallerVerifier.GetString2(-1143118835) & partnerId.ToString & CallerVerifier.GetString2(-1144100262)
                    oleCommand.CommandText = fieldText
                    oleCommand.ExecuteNonQuery()
                Else
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143119514)), _currentRow(CallerVerifier.GetString2(-1143172615)), _currentRow(CallerVerifier.GetString2(-1143172689)), _currentRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    oleTransaction.Rollback()
                    Return
                End If
            End If

            ' The AutoStart search and creation follow the SQL path, using the OleDb command.
            If partnerId = 0 And AutoStartCheck.Checked Then

                fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143172615)))
                surname = CStr(_currentRow(CallerVerifier.GetString2(-1143172689)))
                fieldText = AppHelper.EscapeQuotes(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText)) & CallerVerifier.GetString2(-1144118488) & AppHelper.EscapeQuotes(IIf(RememberCheck.Checked, surname.ToUpper, surname))
                sql = CallerVerifier.GetString2(-1143118825) & fieldText & CallerVerifier.GetString2(-1143118381) & AppHelper.EscapeQuotes(_currentRow(CallerVerifier.GetString2(-1144168698)).ToString) & CallerVerifier.GetString2(-1144101318)
                oleCommand.CommandText = sql
                partnerId = CInt(oleCommand.ExecuteScalar)

                ' A partner is created only when the name query also returned 0.
                If partnerId = 0 Then
                    If Not IsDate(EndDate.EditValue) Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119735)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        oleTransaction.Rollback()
                        Return
                    End If

                    If Not GridHelper.ValidateLookUpEdit(LevelChoice, String.Empty, False, False) Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119836)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        oleTransaction.Rollback()
                        Return
                    End If

                    If Not GridHelper.ValidateLookUpEdit(ModeChoice, String.Empty, False, False) Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119423)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        oleTransaction.Rollback()
                        Return
                    End If

                    If ShowLog.Checked Then
                        sequenceNumber += 1
                    End If

                    rowValues = CallerVerifier.GetString2(-1144101247) & sequenceNumber.ToString.PadLeft(CInt(SecondText.EditValue), "0"c) & CallerVerifier.GetString2(-1144016215)

                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143172615)))
                    surname = CStr(_currentRow(CallerVerifier.GetString2(-1143172689)))
                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText)) & CallerVerifier.GetString2(-1144118488) & AppHelper.EscapeQuotes(IIf(RememberCheck.Checked, surname.ToUpper, surname)) & CallerVerifier.GetString2(-1144016215)

                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143119175)))
                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 20S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                    fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1144168698)))
                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                    fieldText = CStr(LevelChoice.EditValue)
                    rowValues += fieldText & CallerVerifier.GetString2(-1144066343)

                    fieldText = CStr(ModeChoice.EditValue)
                    rowValues += fieldText & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(EndDate.Text) & CallerVerifier.GetString2(-1144016215)

                    If GridHelper.ValidateLookUpEdit(FourthChoice, String.Empty, False, False) Then
                        optionalValue = CStr(FourthChoice.EditValue)
                    Else
                        optionalValue = CallerVerifier.GetString2(-1144224437)
                    End If

                    fieldText = optionalValue
                    rowValues += fieldText & CallerVerifier.GetString2(-1144066343)
                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(Me.NoteText.Text) & CallerVerifier.GetString2(-1144016215)
                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(_currentRow(CallerVerifier.GetString2(-1143172903)).ToString) & CallerVerifier.GetString2(-1144016215)
                    rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(ServerText.Text) & CallerVerifier.GetString2(-1144016215)

                    If GridHelper.ValidateLookUpEdit(ExtraChoice, String.Empty, False, False) Then
                        rowValues += ExtraChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                    Else
                        rowValues += CallerVerifier.GetString2(-1144185920)
                    End If

                    If GridHelper.ValidateLookUpEdit(GroupChoice, String.Empty, False, False) Then
                        rowValues += GroupChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                    Else
                        rowValues += CallerVerifier.GetString2(-1144185920)
                    End If

                    If GridHelper.ValidateLookUpEdit(LanguageChoice, String.Empty, False, False) Then
                        rowValues += LanguageChoice.EditValue.ToString
                    Else
                        rowValues += CallerVerifier.GetString2(-1144224437)
                    End If

                    fieldText = CallerVerifier.GetString2(-1142936385) & rowValues & CallerVerifier.GetString2(-1144100262)

                    ' The same guarded insert as in the MinimizeCheck branch of this path.
                    Try
                        oleCommand.CommandText = fieldText
                        oleCommand.ExecuteNonQuery()

                        oleCommand.CommandText = CallerVerifier.GetString2(-1144349263)
                        partnerId = CInt(oleCommand.ExecuteScalar)
                    Catch ex As Exception
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        oleTransaction.Rollback()
                        Return
                    End Try

                    ' The addresses follow the same columns, limits and second-address rule as
                    ' above.
                    If partnerId > 0 Then
                        addressIndex = 1
                        rowValues = partnerId.ToString & CallerVerifier.GetString2(-1142936113) & addressIndex.ToString & CallerVerifier.GetString2(-1144016215)

                        fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739205)))
                        rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText), 50S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                        fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143119175)))
                        rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                        fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739196)))
                        rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 10S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                        fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739221)))
                        rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 50S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                        fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1144168698)))
                        rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                        fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739191)))
                        fieldText = CStr(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText))
                        placeId = CInt(DataAccess.LookupOrInsertId(oleCommand, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), fieldText, 40S))
                        rowValues += UpsertRecordOleDb(oleCommand, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), fieldText, CallerVerifier.GetString2(-1144117347), CStr(placeId), 40S, CallerVerifier.GetString2(-1144234784), extraValue) & CallerVerifier.GetString2(-1144066343)

                        If GridHelper.ValidateLookUpEdit(GroupChoice, String.Empty, False, False) Then
                            rowValues += GroupChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                        Else
                            rowValues += CallerVerifier.GetString2(-1144185920)
                        End If

                        If GridHelper.ValidateLookUpEdit(LanguageChoice, String.Empty, False, False) Then
                            rowValues += LanguageChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                        Else
                            rowValues += CallerVerifier.GetString2(-1144185920)
                        End If

                        rowValues += CallerVerifier.GetString2(-1144260941)
                        fieldText = CallerVerifier.GetString2(-1142936150) & rowValues & CallerVerifier.GetString2(-1144100262)
                        oleCommand.CommandText = fieldText
                        oleCommand.ExecuteNonQuery()

                        oleCommand.CommandText = CallerVerifier.GetString2(-1144349263)
                        addressId = CInt(oleCommand.ExecuteScalar)

                        If _currentRow(CallerVerifier.GetString2(-1143739346)).ToString.Length > 0 Then
                            If _currentRow(CallerVerifier.GetString2(-1143739346)).ToString <> _currentRow(CallerVerifier.GetString2(-1143739205)).ToString Then

                                addressIndex += 1

                                rowValues = partnerId.ToString & CallerVerifier.GetString2(-1142936298) & addressIndex.ToString & CallerVerifier.GetString2(-1144016215)

                                fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739346)))
                                rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText), 50S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                                fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143119175)))
                                rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                                fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739313)))
                                rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 10S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                                fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739298)))
                                rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 50S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                                fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1144168698)))
                                rowValues += CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(fieldText, 60S, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)

                                fieldText = CStr(_currentRow(CallerVerifier.GetString2(-1143739268)))
                                fieldText = CStr(IIf(RememberCheck.Checked, fieldText.ToUpper, fieldText))
                                placeId = CInt(DataAccess.LookupOrInsertId(oleCommand, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), fieldText, 40S))
                                rowValues += UpsertRecordOleDb(oleCommand, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), fieldText, CallerVerifier.GetString2(-1144117347), CStr(placeId), 40S, CallerVerifier.GetString2(-1144234784), extraValue) & CallerVerifier.GetString2(-1144066343)

                                If GridHelper.ValidateLookUpEdit(GroupChoice, String.Empty, False, False) Then
                                    rowValues += GroupChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                Else
                                    rowValues += CallerVerifier.GetString2(-1144185920)
                                End If

                                If GridHelper.ValidateLookUpEdit(LanguageChoice, String.Empty, False, False) Then
                                    rowValues += LanguageChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                                Else
                                    rowValues += CallerVerifier.GetString2(-1144185920)
                                End If

                                rowValues += CallerVerifier.GetString2(-1144260941)
                                fieldText = CallerVerifier.GetString2(-1142936150) & rowValues & CallerVerifier.GetString2(-1144100262)
                                oleCommand.CommandText = fieldText
                                oleCommand.ExecuteNonQuery()

                                oleCommand.CommandText = CallerVerifier.GetString2(-1144349263)
                                addressId = CInt(oleCommand.ExecuteScalar)

                            End If
                        End If

                        ' The link statement uses the AutoStart middle text, as on the SQL path.
                        fieldText = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & addressId.ToString & CallerVerifier.GetString2(-1143118180) & partnerId.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCommand.CommandText = fieldText
                        oleCommand.ExecuteNonQuery()

                    Else
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143119514)), _currentRow(CallerVerifier.GetString2(-1143172615)), _currentRow(CallerVerifier.GetString2(-1143172689)), _currentRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        oleTransaction.Rollback()
                        Return
                    End If
                End If
            End If

            ' Still no partner: the batch is rolled back.
            If partnerId = 0 Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143118233)), _currentRow(CallerVerifier.GetString2(-1143172615)), _currentRow(CallerVerifier.GetString2(-1143172689)), _currentRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                oleTransaction.Rollback()
                Return
            End If

            ' The account query differs from the SQL path's in both its head and its tail; a 0
            ' result aborts the batch.
            sql = CallerVerifier.GetString2(-1142119250) & partnerId.ToString & CallerVerifier.GetString2(-1144253922)
            oleCommand.CommandText = sql
            accountId = CInt(oleCommand.ExecuteScalar)

            If accountId = 0 Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117936)), _currentRow(CallerVerifier.GetString2(-1143172615)), _currentRow(CallerVerifier.GetString2(-1143172689)), partnerId), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                oleTransaction.Rollback()
                Return
            End If

            ' The next number is read with a different query text than on the SQL path and then
            ' increased by one. The write-back after the lines uses the same text as on the SQL
            ' path.
            If numbered Then
                sql = CallerVerifier.GetString2(-1142935653) & typeId.ToString & CallerVerifier.GetString2(-1144100262)
                oleCommand.CommandText = sql
                nextNumber = CInt(oleCommand.ExecuteScalar)

                nextNumber += 1
            Else
                prefix = String.Empty
                nextNumber = 0
            End If

            ' The warehouse query text also differs from the SQL path's; a result of 0 is again
            ' written as a fixed text.
            sql = CallerVerifier.GetString2(-1143115217) & ThemeChoice.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
            oleCommand.CommandText = sql
            warehouseId = CInt(oleCommand.ExecuteScalar)

            ' TypeChoice and the group lookup work exactly as on the SQL path.
            If GridHelper.ValidateLookUpEdit(TypeChoice, String.Empty, False, False) Then
                typeValue = CStr(TypeChoice.EditValue)
            Else
                typeValue = CallerVerifier.GetString2(-1144224437)
            End If

            ' lookupTable was loaded before the branch, so both paths resolve codes against the
            ' same table.
            groupId = FindRowIdByCode(lookupTable, CStr(_currentRow(CallerVerifier.GetString2(-1143739642))))

            noteText = CallerVerifier.GetString2(-1143114798) & _currentRow(CallerVerifier.GetString2(-1143174185)).ToString.PadLeft(7, "0"c) & CallerVerifier.GetString2(-1144108132) & _currentRow(CallerVerifier.GetString2(-1143739163))

            ' The header uses the same head text as on the SQL path, with different texts around
            ' the date and the time of day.
            sql = CallerVerifier.GetString2(-1142935875) & partnerId.ToString & CallerVerifier.GetString2(-1144066343) & accountId.ToString & CallerVerifier.GetString2(-1144120393) & ThemeChoice.EditValue.ToString &
                CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(prefix) & CallerVerifier.GetString2(-1144016215) & IIf(nextNumber = 0, CallerVerifier.GetString2(-1144224437), nextNumber.ToString) &
                CallerVerifier.GetString2(-1144349237) & IIf(Not EnableCheck.Checked, AppHelper.SwapDayMonthFormat(StartDate.Text), AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate)) &
                CallerVerifier.GetString2(-1144349246) & AppHelper.GetTimeOfDayText & CallerVerifier.GetString2(-1144354406) & typeValue & CallerVerifier.GetString2(-1144066343) &
                ThirdChoice.EditValue.ToString & CallerVerifier.GetString2(-1144120393) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(firstLookup) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(secondLookup) & CallerVerifier.GetString2(-1144016215) & IIf(warehouseId = 0, CallerVerifier.GetString2(-1144224437), warehouseId.ToString) & CallerVerifier.GetString2(-1144066343) &
                IIf(groupId = 0, CallerVerifier.GetString2(-1144224437), groupId.ToString) & CallerVerifier.GetString2(-1144066343) & _currentRow(CallerVerifier.GetString2(-1143174185)) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(noteText) & CallerVerifier.GetString2(-1143165451) & CallerVerifier.GetString2(-1143406414)
            oleCommand.CommandText = sql
            oleCommand.ExecuteNonQuery()

            oleCommand.CommandText = CallerVerifier.GetString2(-1144349263)
            ' The document id is read with the OleDb path's follow-up query.
            documentId = CInt(oleCommand.ExecuteScalar)

            ' A positive id is recorded, and the lines are written as on the SQL path.
            If documentId > 0 Then
                _selectedIds.Add(documentId)

                itemsView = _secondTable.DefaultView
                ' The filter is placed on the same shared default view of _secondTable.
                itemsView.RowFilter = CallerVerifier.GetString2(-1142935604) & _currentRow(CallerVerifier.GetString2(-1143174185)) & CallerVerifier.GetString2(-1144100262)

                For Each itemRow In itemsView
                    If _currentRow(CallerVerifier.GetString2(-1143174185)) = itemRow(CallerVerifier.GetString2(-1143174185)) And itemRow(CallerVerifier.GetString2(-1143739638)) <> 0 Then
                        articleCode = CStr(itemRow(CallerVerifier.GetString2(-1143130238)))

                        ' Article ids are resolved the same way: taken from the item when its code
                        ' has the fixed prefix, otherwise looked up.
                        If itemRow(CallerVerifier.GetString2(-1143130238)).ToString.StartsWith(CallerVerifier.GetString2(-1144104199)) Then
                            articleId = CInt(itemRow(CallerVerifier.GetString2(-1144622751)))
                        Else
                            sql = CallerVerifier.GetString2(-1142935599) & AppHelper.EscapeQuotes(itemRow(CallerVerifier.GetString2(-1143130238)).ToString) & CallerVerifier.GetString2(-1144101318)
                            oleCommand.CommandText = sql
                            articleId = CInt(oleCommand.ExecuteScalar)
                        End If

                        If articleId = 0 Then
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117373)), itemRow(CallerVerifier.GetString2(-1143130238))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            oleTransaction.Rollback()
                            Return
                        End If

                        itemSql = CallerVerifier.GetString2(-1143114613) & documentId.ToString & CallerVerifier.GetString2(-1144066343) & CStr(articleId)

                        noteText = CStr(itemRow(CallerVerifier.GetString2(-1144117929)))

                        itemSql += CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(noteText) & CallerVerifier.GetString2(-1144101247)

                        sql = CallerVerifier.GetString2(-1143406181) & CStr(articleId) & CallerVerifier.GetString2(-1144100262)
                        oleCommand.CommandText = sql

                        ' A DBNull unit result or a query error rolls back the batch with the
                        ' line's text in the message.
                        Try
                            unitId = CInt(oleCommand.ExecuteScalar)
                            itemSql += CallerVerifier.GetString2(-1144066343) & unitId.ToString
                        Catch
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117217)), noteText), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            oleTransaction.Rollback()
                            Return
                        End Try

                        ' The same two ways to compute a line's amounts: with the article's rate
                        ' when the tax column is 0, otherwise from the stored price with the rate
                        ' recovered from tax over amount.
                        If itemRow(CallerVerifier.GetString2(-1143739591)) = 0 Then

                            sql = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & CStr(articleId) & CallerVerifier.GetString2(-1144100262)
                            oleCommand.CommandText = sql
                            taxRate = CDec(oleCommand.ExecuteScalar)
                            itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(taxRate)

                            baseAmount = Math.Round(itemRow(CallerVerifier.GetString2(-1143739638)) / (1 + taxRate / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            netAmount = baseAmount

                            price = netAmount / itemRow(CallerVerifier.GetString2(-1144123356))
                            itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(itemRow(CallerVerifier.GetString2(-1144123356)))

                            unitPrice = price
                            itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(unitPrice)

                            grossUnitPrice = unitPrice + unitPrice * taxRate / 100
                            itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(grossUnitPrice)

                            discount = 0D

                            baseAmount = Math.Round(netAmount - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            taxAmount = Math.Round(baseAmount * (taxRate / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            totalAmount = Math.Round(baseAmount + taxAmount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)

                        Else
                            ' As on the SQL path, the stored price becomes the unit price, and the
                            ' rate is rounded to two places before it is used.
                            price = CDec(itemRow(CallerVerifier.GetString2(-1144234504)))

                            taxRate = Math.Round(itemRow(CallerVerifier.GetString2(-1143739591)) / itemRow(CallerVerifier.GetString2(-1143739638)) * 100, 2, MidpointRounding.AwayFromZero)
                            itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(taxRate)

                            itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(itemRow(CallerVerifier.GetString2(-1144123356)))

                            unitPrice = price
                            itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(unitPrice)

                            grossUnitPrice = unitPrice + unitPrice * taxRate / 100
                            itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(grossUnitPrice)

                            netAmount = unitPrice * CDec(itemRow(CallerVerifier.GetString2(-1144123356)))
                            discount = 0D

                            baseAmount = Math.Round(netAmount - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            taxAmount = Math.Round(baseAmount * (taxRate / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            totalAmount = Math.Round(baseAmount + taxAmount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)

                        End If

                        ' The amounts and the flag text are appended in the same order as on the
                        ' SQL path.
                        itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(netAmount)
                        itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(taxAmount)
                        itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(totalAmount)
                        itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(zeroAmount)
                        itemSql += CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(discount)
                        itemSql += CallerVerifier.GetString2(-1144066343) & IIf(flagged, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144150650)
                        oleCommand.CommandText = itemSql

                        oleCommand.ExecuteNonQuery()
                    End If
                Next

                ' The numbered write-back is identical to the SQL path's.
                If numbered Then
                    sql = CallerVerifier.GetString2(-1144354519) & CStr(nextNumber) & CallerVerifier.GetString2(-1144354543) & typeId.ToString & CallerVerifier.GetString2(-1144354075) & CStr(nextNumber) & CallerVerifier.GetString2(-1144354057)
                    oleCommand.CommandText = sql

                    oleCommand.ExecuteNonQuery()
                End If

                ' This statement differs from its SQL counterpart: it also embeds a path built by
                ' DataAccess.BuildQualifiedPath from two fixed texts.
                sql = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex &
                    CallerVerifier.GetString2(-1144348912) & documentId.ToString & CallerVerifier.GetString2(-1144100262)
                oleCommand.CommandText = sql

                oleCommand.ExecuteNonQuery()

                sql = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & documentId.ToString
                oleCommand.CommandText = sql

                oleCommand.ExecuteNonQuery()

                If groupId > 0 Then
                    sql = CallerVerifier.GetString2(-1143406328) & documentId.ToString
                    oleCommand.CommandText = sql

                    oleCommand.ExecuteNonQuery()
                End If

                ' The next three statements use query texts of their own, which differ from those
                ' at the same step of the SQL path.
                sql = CallerVerifier.GetString2(-1144508455) & documentId.ToString & CallerVerifier.GetString2(-1144100262)
                oleCommand.CommandText = sql

                oleCommand.ExecuteNonQuery()

                sql = CallerVerifier.GetString2(-1144298779) & documentId.ToString & CallerVerifier.GetString2(-1144100262)
                oleCommand.CommandText = sql

                oleCommand.ExecuteNonQuery()

                sql = CallerVerifier.GetString2(-1144298497) & documentId.ToString & CallerVerifier.GetString2(-1144153456)
                oleCommand.CommandText = sql

                oleCommand.ExecuteNonQuery()

                ' The same CodeChars condition guards three statements with their own texts, the
                ' middle one writing PendingAmount twice.
                If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then
                    sql = CallerVerifier.GetString2(-1144298473) & documentId.ToString & CallerVerifier.GetString2(-1144051193)
                    oleCommand.CommandText = sql
                    oleCommand.ExecuteNonQuery()

                    sql = CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297268) & documentId.ToString & CallerVerifier.GetString2(-1144100262)
                    oleCommand.CommandText = sql
                    oleCommand.ExecuteNonQuery()

                    sql = CallerVerifier.GetString2(-1144296986) & documentId.ToString & CallerVerifier.GetString2(-1144100262)
                    oleCommand.CommandText = sql

                    oleCommand.ExecuteNonQuery()
                End If

                ' In the flagged case this uses a fixed text, where the SQL path uses
                ' DataAccess.ExportFolderName.
                sql = CallerVerifier.GetString2(-1144350035) & IIf(flagged, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & documentId.ToString & CallerVerifier.GetString2(-1144100262)
                oleCommand.CommandText = sql

                oleCommand.ExecuteNonQuery()

                ' One more statement keyed by the document id runs here; the SQL path has no
                ' counterpart to it.
                sql = CallerVerifier.GetString2(-1144298284) & documentId.ToString & CallerVerifier.GetString2(-1144100262)
                oleCommand.CommandText = sql

                oleCommand.ExecuteNonQuery()
            Else
                ' A header with no positive id gives a warning and a Return without Rollback. The
                ' Finally disposes the OleDb connection, and Commit is not reached.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

        Next

        ' committed lets the Catch tell whether Commit has already run. A failure after it, in the
        ' UI updates or the sync step, then does not call Rollback on a finished transaction.
        Dim committed As Boolean = False
        Try

            ' Commit happens only when at least one document was created. Every completed pass
            ' adds one id, so the count is 0 only when the loop made no passes.
            If _selectedIds.Count > 0 Then

                ' From here on the posting is permanent; later failures can only show a message.
                oleTransaction.Commit()
                committed = True

                ' The ids are joined with the fixed separator text and kept for use outside this
                ' method.
                _postedIdsText = GridHelper.JoinIntegerList(_selectedIds, CallerVerifier.GetString2(-1144066343), True)

                BrowseButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143170968)) & CallerVerifier.GetString2(-1144118488) & _selectedIds.Count.ToString

                BrowseButton.Visible = True

                ' The optional sync runs only when the stored setting equals 1. An absent setting
                ' yields False, which does not equal 1.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144289295), False) = 1 Then
                    sql = CallerVerifier.GetString2(-1143405434) & ThemeChoice.EditValue.ToString & CallerVerifier.GetString2(-1144100262)

                    ' A non-zero result for the chosen ThemeChoice value turns the sync on for
                    ' this batch.
                    Dim syncEnabled As Integer = DataAccess2.ExecuteScalarInt(sql)

                    If syncEnabled <> 0 Then
                        ' UpdateQuantityAsync is called once per posted id, in list order, and its
                        ' return value is not kept.
                        For idIndex = 0 To _selectedIds.Count - 1
                            WooCommerceSync.UpdateQuantityAsync(_selectedIds(idIndex), 0, False, 0)
                        Next
                    End If
                End If

                ' The notice is shown with an empty string after a successful commit, as on the
                ' SQL path.
                GridHelper.ShowWarningNotice(String.Empty)

            Else
                ' With no documents created, the empty transaction is rolled back and a
                ' five-second alert is shown.
                oleTransaction.Rollback()
                GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143114443)), 5000)
            End If

            Return
        Catch ex As Exception
            ' After a failure, Rollback runs only if Commit has not run; the exception text is
            ' shown in both cases.
            If Not committed Then oleTransaction.Rollback()
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        Finally
        End Try
        Finally
            ' Disposes the OleDb connection on every exit from the try block.
            oleConnection.Dispose()
        End Try

    End Sub

End Class
