' Saves the focused grid row as a pair of entries, one for the region lookup and one for the
' status lookup, inside a single database transaction, then links the two new entries to each
' other. The click handler first runs the lock and input checks and resolves a source id from the
' row. It refuses rows that an existing-list query already reports, and asks for confirmation when
' the entry date is on or before a limit date or more than a day after the row's date.
' DataAccess.IsDirty then chooses a SqlClient path or an OleDb path; each runs the same cycle
' twice: account lookups, a first statement, reading back the new id, a detail statement built
' field by field, and follow-up statements. The form fields _savedIds, _accountId, _lastQuery,
' _isLoaded, _isDirty, _newEntryId and the two command-text buffers carry state from step to step.
' After commit the Remove button shows the saved count and an optional shop sync runs; the OleDb
' path also prints each entry and clears the product selection.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class EntryForm2
    Inherits XtraForm

    ''' <summary>
    ''' Returns no value. Its results are the two new entry ids left in _savedIds, the Remove button
    ''' caption and visibility, and the rows written. Every early exit passes through the outermost
    ''' Finally, so the import button is always re-enabled: a failed check, a declined prompt or a
    ''' rollback all take that route.
    ''' </summary>
    Private Sub SaveEntries_Click(sender As Object, e As EventArgs) Handles ImportButton.Click
        ' Disabled for the whole save so a second click cannot start another pair of writes while
        ' this one is still running. The Finally at the very end turns it back on however the
        ' method leaves.
        Me.ImportButton.Enabled = False
        Try
            ' Holds the per-entry sequence number. It is the stored counter plus one when the
            ' account has _isLoaded set, and 0 otherwise; the statements write a fixed literal in
            ' place of 0.
            Dim sequenceNumber As Integer

            ' Stops before any UI state or data is touched when DataAccess2.CheckNotLocked reports
            ' a lock. The Finally still re-enables the button.
            If DataAccess2.CheckNotLocked() = False Then
                Exit Sub
            End If
            ' ValidateInput reports its own problems. A False result only ends the click, with
            ' nothing reset or written.
            If ValidateInput() = False Then
                Exit Sub
            End If
            ' Both editors are stamped with the current moment before anything reads them. As a
            ' result entryDate, the date text and the time text written into both entries all come
            ' from this one instant, so the pair always shares a timestamp.
            Me.StartDateEdit.DateTime = Now
            Me.StartTimeEdit.Time = Now
            ' The two lookups are read once, outside any transaction. The same two values are
            ' escaped into the first statement of both entries on either database path.
            Dim firstLookup As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355584))
            Dim secondLookup As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355564))
            sequenceNumber = 0
            ' Resets the Remove button to its base caption and hides it. It is only shown again
            ' after a successful commit, with the count of saved entries appended to the caption.
            Me.RemoveButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144496899))
            Me.RemoveButton.Visible = False
            ' _savedIds must start empty. The cross-link statements near the end address this
            ' click's two entries as _savedIds(0) and _savedIds(1), so ids left over from an
            ' earlier click would shift those positions onto the wrong entries.
            _savedIds.Clear()
            _savedIdsText = String.Empty
            ' The focused grid row is the only data source for both entries. GetDataRow returns
            ' Nothing when no data row is focused, for example on an empty grid, and the click
            ' then ends with an error box.
            Dim drv As DataRow = Me.MainGridView.GetDataRow(Me.MainGridView.FocusedRowHandle)
            If drv Is Nothing Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143392573), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Fills the row's null columns with defaults before any column is read. The decimal
            ' values further down go through Convert.ToDecimal, and the note text concatenates
            ' column values directly.
            DataAccess.FillNullColumnsWithDefaults(drv, False)
            ' _selectedCustomerCode serves as a scratch buffer for command text throughout the
            ' method. Here it holds a lookup built around one column of the row, and after the
            ' click it still holds whichever statement was built last.
            _selectedCustomerCode = CallerVerifier.GetString2(-1143392058) & drv.Item(CallerVerifier.GetString2(-1143394135)) & CallerVerifier.GetString2(-1144101318)
            ' sourceId is written into the detail statement of both entries and keys the taxId and
            ' accountNumber lookups. A result of 0 counts as not found and stops the save before
            ' any transaction exists.
            Dim sourceId As Integer = DataAccess2.ExecuteScalarInt(_selectedCustomerCode)
            If sourceId = 0 Then
                ' The error text embeds the same column value that was searched for, so the user
                ' can see which value had no match.
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143392113) & drv.Item(CallerVerifier.GetString2(-1143394135)) & CallerVerifier.GetString2(-1143392186), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' A second check, keyed on a different column of the row. ConcatenateColumn joins all
            ' matching values into one string, and any non-empty result blocks the save.
            _selectedCustomerCode = CallerVerifier.GetString2(-1143391749) & drv.Item(CallerVerifier.GetString2(-1143394085)) & CallerVerifier.GetString2(-1143391963)
            Dim existingList As String = DataAccess2.ConcatenateColumn(_selectedCustomerCode, CallerVerifier.GetString2(-1144066343), False)
            If existingList.Length > 0 Then
                ' Before the error box, the joined list goes to a print preview so the user can
                ' see which existing records caused the refusal. Nothing has been written yet at
                ' this point.
                FormLauncher.OpenPrintPreview(Me, String.Empty, CallerVerifier.GetString2(-1144295002), CallerVerifier.GetString2(-1143391950) & existingList & CallerVerifier.GetString2(-1144100262), False, False, False, False, True)
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143391982), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim referenceDate As DateTime
            ' In mode 1 the reference date comes from a date column of the row. In every other
            ' mode it is the freshly stamped StartDateEdit value, which equals entryDate; that
            ' means the "more than a day later" prompt below can only fire in mode 1.
            If Me.ModeLookUp.EditValue = 1 Then
                referenceDate = Convert.ToDateTime(drv.Item(CallerVerifier.GetString2(-1143394284)))
            Else
                referenceDate = Me.StartDateEdit.DateTime
            End If
            ' entryDate is the instant stamped above. It is compared both against the limit date
            ' and against the reference date plus one day.
            Dim entryDate As DateTime = Me.StartDateEdit.DateTime
            ' The limit-date query has two variants, chosen by DataAccess.IsDirty, the same flag
            ' that later selects the SqlClient or OleDb path. Both variants are keyed on the
            ' region and status lookup values, in that order.
            If DataAccess.IsDirty Then
                _selectedCustomerCode = CallerVerifier.GetString2(-1143391621) & Me.RegionLookUp.EditValue.ToString & CallerVerifier.GetString2(-1143391272) & Me.StatusLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
            Else
                _selectedCustomerCode = CallerVerifier.GetString2(-1143391323) & Me.RegionLookUp.EditValue.ToString & CallerVerifier.GetString2(-1143391272) & Me.StatusLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
            End If
            ' Any exception in this block only shows a timed alert, after which the save continues
            ' as if neither prompt applied. Examples are a failing query or a result that cannot
            ' be cast to a date.
            Try
                ' The scalar result is cast straight to Date. A value that cannot be converted
                ' throws here and is handled by the Catch below rather than by the outer handlers.
                Dim limitDate As DateTime = CType(DataAccess2.ExecuteScalarObject(_selectedCustomerCode), Date)
                ' An entry date exactly equal to the limit date also prompts, because the test is
                ' "not later than" rather than "earlier than".
                If Not entryDate > limitDate Then
                    ' Only Yes continues; No and Cancel both end the click. The default button is
                    ' the second one, so pressing Enter declines and nothing is saved.
                    If XtraMessageBox.Show(CallerVerifier.GetString2(-1143391485) & Format(entryDate, CallerVerifier.GetString2(-1144116727)) & CallerVerifier.GetString2(-1143391030), CallerVerifier.GetString2(-1143390743), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Else
                        Exit Sub
                    End If
                End If
                ' Prompts when the entry lies more than one day after the reference date. Example
                ' in mode 1: a row date at midnight gives a threshold of midnight on the following
                ' day. An entry stamped two days after the row date asks, while one stamped the
                ' same afternoon does not.
                If (entryDate > referenceDate.AddDays(1)) Then
                    ' Same first text and date format as the limit prompt, with a different
                    ' trailing text. Again only Yes lets the save go on.
                    If XtraMessageBox.Show(CallerVerifier.GetString2(-1143391485) & Format(entryDate, CallerVerifier.GetString2(-1144116727)) & CallerVerifier.GetString2(-1143390790), CallerVerifier.GetString2(-1143390743), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Else
                        Exit Sub
                    End If
                End If
            Catch ex As Exception
                ' No Exit Sub follows the alert, so a failure in either date check never blocks
                ' the save.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143390491), 10000)
            End Try
            ' DataAccess.IsDirty selects this SqlClient branch on DataAccess.ConnectionString;
            ' otherwise the OleDb branch below uses DataAccess2.ConnectionString. Both branches
            ' write the same pair of entries but use partly different command texts.
            If DataAccess.IsDirty Then
                Dim connection As New SqlConnection(DataAccess.ConnectionString)
                Dim command As New SqlCommand
                ' The connection is newly created, so it is closed at this point and always gets
                ' opened here. The transaction begins at once so that every statement below is
                ' part of it.
                If connection.State = ConnectionState.Closed Then connection.Open()
                Dim transaction As SqlTransaction = connection.BeginTransaction(IsolationLevel.ReadUncommitted)
                ' SqlClient requires a command on a connection with a pending local transaction to
                ' name that transaction. Without this assignment every ExecuteScalar and
                ' ExecuteNonQuery below would throw.
                command.Connection = connection
                command.Transaction = transaction
                ' _accountId is resolved from the region lookup value. When the query yields 0 (a
                ' missing row converts to 0 in the assignment), the region value itself is used as
                ' the account id.
                _selectedCustomerCode = CallerVerifier.GetString2(-1144355073) & Me.RegionLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                command.CommandText = _selectedCustomerCode
                _accountId = command.ExecuteScalar
                If _accountId = 0 Then _accountId = Me.RegionLookUp.EditValue
                ' Three per-account values are read into form fields. _lastQuery is later escaped
                ' into the first statement; _isLoaded decides whether a sequence number is drawn
                ' and written back; _isDirty picks literals in the detail statement and the export
                ' statement. These reads run before the inner Try, so a failure here reaches the
                ' outermost handler, which only shows the message.
                _selectedCustomerCode = CallerVerifier.GetString2(-1144355187) & _accountId.ToString & CallerVerifier.GetString2(-1144100262)
                command.CommandText = _selectedCustomerCode
                _lastQuery = command.ExecuteScalar
                _selectedCustomerCode = CallerVerifier.GetString2(-1144355260) & _accountId.ToString & CallerVerifier.GetString2(-1144100262)
                command.CommandText = _selectedCustomerCode
                _isLoaded = command.ExecuteScalar
                _selectedCustomerCode = CallerVerifier.GetString2(-1144355303) & _accountId.ToString & CallerVerifier.GetString2(-1144100262)
                command.CommandText = _selectedCustomerCode
                _isDirty = command.ExecuteScalar
                ' From here on, exceptions caught by this Try roll the transaction back and show
                ' the exception text. The matching Finally closes the connection.
                Try
                    ' The product editor value converts implicitly to Integer. The same productId
                    ' is used for both entries.
                    Dim productId As Integer = Me.ProductSearchLookUp.EditValue
                    ' productKey is resolved once from the product id and reused for both entries.
                    ' 0 means no match: the transaction is rolled back before either entry's
                    ' statements have run, and the click ends.
                    _selectedCustomerCode = CallerVerifier.GetString2(-1143390586) & productId.ToString & CallerVerifier.GetString2(-1144253922)
                    command.CommandText = _selectedCustomerCode
                    Dim productKey As Integer = command.ExecuteScalar
                    If productKey = 0 Then
                        ' The translated text is used as a format string, with 0 as its only
                        ' argument.
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143436973)), 0), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        transaction.Rollback()
                        Exit Sub
                    End If
                    ' When the account keeps a counter (_isLoaded), the next number is the stored
                    ' value plus one; for example, 41 becomes 42, and that number is written back
                    ' after the detail statement. Otherwise _lastQuery is blanked and 0 is used,
                    ' which the entry statement replaces with the fixed literal.
                    If _isLoaded Then
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144354656) & _accountId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        sequenceNumber = command.ExecuteScalar
                        sequenceNumber += 1
                    Else
                        _lastQuery = String.Empty
                        sequenceNumber = 0
                    End If
                    Dim linkedText As String
                    ' With EnableCheckBox ticked, a linked id is looked up for the region value. A
                    ' result of 0 falls back to the same fixed literal used when the box is clear;
                    ' that literal later decides whether the link statement runs for the new
                    ' entry.
                    If Me.EnableCheckBox.Checked = True Then
                        _selectedCustomerCode = CallerVerifier.GetString2(-1143390634) & Me.RegionLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        Dim linkedId As Integer = command.ExecuteScalar
                        If linkedId = 0 Then
                            linkedText = CallerVerifier.GetString2(-1144224437)
                        Else
                            ' The integer becomes its decimal text through the implicit assignment
                            ' to a String.
                            linkedText = linkedId
                        End If
                    Else
                        linkedText = CallerVerifier.GetString2(-1144224437)
                    End If
                    ' groupId is looked up per region value. A value of 0 is replaced by the fixed
                    ' literal when the statement is assembled.
                    _selectedCustomerCode = CallerVerifier.GetString2(-1144354850) & Me.RegionLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    command.CommandText = _selectedCustomerCode
                    Dim groupId As Integer = command.ExecuteScalar
                    Dim categoryText As String
                    ' The category editor value is used only when GridHelper.ValidateLookUpEdit
                    ' accepts the editor; otherwise the fixed literal is written. The same
                    ' categoryText is used for both entries.
                    If GridHelper.ValidateLookUpEdit(Me.CategoryLookUp, String.Empty, False, False) Then
                        categoryText = Me.CategoryLookUp.EditValue.ToString
                    Else
                        categoryText = CallerVerifier.GetString2(-1144224437)
                    End If
                    Dim noteText As String
                    ' In mode 1 the note combines five columns of the row, each preceded by its
                    ' own fixed text. In other modes only the first column, with its prefix, is
                    ' used. The note is built again the same way for the second entry.
                    If Me.ModeLookUp.EditValue = 1 Then
                        noteText = CallerVerifier.GetString2(-1143390223) & drv.Item(CallerVerifier.GetString2(-1143394085)) & CallerVerifier.GetString2(-1144118488) & drv.Item(CallerVerifier.GetString2(-1143394284)) & CallerVerifier.GetString2(-1143390244) & drv.Item(CallerVerifier.GetString2(-1143393818)) & CallerVerifier.GetString2(-1143390279) & drv.Item(CallerVerifier.GetString2(-1143394234)) & CallerVerifier.GetString2(-1143390334) & drv.Item(CallerVerifier.GetString2(-1143394244))
                    Else
                        noteText = CallerVerifier.GetString2(-1143390223) & drv.Item(CallerVerifier.GetString2(-1143394085))
                    End If
                    ' Assembles the entry's first statement from many parts: product id and key,
                    ' the region value, the escaped _lastQuery, the sequence number or the
                    ' literal, and the date text via QuoteWithSuffix with an empty suffix. Then
                    ' come the time text, both escaped lookups, groupId or the literal, the type
                    ' value, categoryText, linkedText and the escaped note. Only the text parts
                    ' pass through AppHelper.EscapeQuotes; numbers and editor values are
                    ' concatenated as they are.
                    _selectedCustomerCode = CallerVerifier.GetString2(-1143390355) & productId.ToString & CallerVerifier.GetString2(-1144066343) & productKey.ToString & CallerVerifier.GetString2(-1144120393) & Me.RegionLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(_lastQuery) & CallerVerifier.GetString2(-1144016215) & IIf(sequenceNumber = 0, CallerVerifier.GetString2(-1144224437), sequenceNumber.ToString) & CallerVerifier.GetString2(-1144120393) & String.Empty & AppHelper.QuoteWithSuffix(Me.StartDateEdit.Text, String.Empty) & CallerVerifier.GetString2(-1144185606) & Me.StartTimeEdit.Text & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(firstLookup) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(secondLookup) & CallerVerifier.GetString2(-1144016215) & IIf(groupId = 0, CallerVerifier.GetString2(-1144224437), groupId.ToString) & CallerVerifier.GetString2(-1144066343) & Me.TypeLookUp.EditValue & CallerVerifier.GetString2(-1144066343) & categoryText & CallerVerifier.GetString2(-1144066343) & linkedText & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(noteText) & CallerVerifier.GetString2(-1143165451) & CallerVerifier.GetString2(-1143406414)
                    command.CommandText = _selectedCustomerCode
                    command.ExecuteNonQuery()
                    ' A fixed command runs directly after that statement, on the same command and
                    ' transaction, and its scalar result becomes _newEntryId.
                    command.CommandText = CallerVerifier.GetString2(-1144354481)
                    _newEntryId = command.ExecuteScalar
                    ' An id that is not positive means no entry came back, and the matching Else
                    ' far below warns and rolls back. A positive id is recorded so it can be
                    ' cross-linked, counted on the Remove button and synced after commit.
                    If _newEntryId > 0 Then
                        _savedIds.Add(_newEntryId)
                        ' Each numeric column is read through AppHelper.NormalizeDecimalComma
                        ' before Convert.ToDecimal and written out through
                        ' AppHelper.NormalizeDecimalPoint. The same pair is applied to every
                        ' amount in the detail statement.
                        Dim unitPrice As Decimal = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143393852))))
                        ' _selectedStatusCode is the second buffer and collects the detail
                        ' statement piece by piece. It starts with the new entry id, sourceId and
                        ' an escaped text column of the row; taxId, accountNumber and the amount
                        ' fields are appended below, each after the same separator text.
                        _selectedStatusCode = CallerVerifier.GetString2(-1143406488) & _newEntryId.ToString & CallerVerifier.GetString2(-1144066343) & sourceId.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(drv.Item(CallerVerifier.GetString2(-1143394117))) & CallerVerifier.GetString2(-1144101247)
                        _selectedCustomerCode = CallerVerifier.GetString2(-1143406181) & sourceId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        ' taxId is mandatory. Any exception while reading it shows an error, rolls
                        ' back the whole pair and leaves the click.
                        Try
                            Dim taxId As Integer = command.ExecuteScalar
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & taxId.ToString
                        Catch ex As Exception
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117217)), 0), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            transaction.Rollback()
                            Exit Sub
                        End Try
                        Try
                            ' accountNumber is read, for the source id, from a table named through
                            ' DataAccess.BuildQualifiedPath. 0 is written as the fixed literal. An
                            ' exception rolls back and shows the exception text in a timed alert.
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144127086), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143406267) & sourceId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            Dim accountNumber As Integer = command.ExecuteScalar
                            _selectedStatusCode += CallerVerifier.GetString2(-1144066343) & IIf(accountNumber = 0, CallerVerifier.GetString2(-1144224437), accountNumber.ToString)
                        Catch ex As Exception
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143436137) & ex.Message.ToString, 10000)
                            transaction.Rollback()
                            Exit Sub
                        End Try
                        ' Four row values follow, in order: this one, the column that non-1 modes
                        ' multiply by unitPrice, unitPrice itself, and one further column.
                        Dim quantity As Decimal = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394188))))
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(quantity)
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394123)))))
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(unitPrice)
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143195820)))))
                        Dim amount As Decimal = 0
                        Dim discount As Decimal = 0
                        Dim netAmount As Decimal = 0
                        Dim extraAmount As Decimal = 0
                        Dim totalAmount As Decimal = 0
                        ' In mode 1 amount is taken from the row. In other modes it is unitPrice
                        ' times the column appended second above; for example, 2.50 × 4 gives
                        ' 10.00. extraAmount and totalAmount are read from the row in both modes.
                        If Me.ModeLookUp.EditValue = 1 Then
                            amount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394170))))
                            ' The amount is multiplied by 0, so discount comes out as 0 after
                            ' rounding to FormLauncher.RoundingDigits in both modes.
                            discount = Math.Round(Convert.ToDouble(amount) * 0, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                            netAmount = Math.Round(amount - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            extraAmount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394197))))
                            totalAmount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394182))))
                        Else
                            amount = unitPrice * Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394123))))
                            discount = Math.Round(Convert.ToDouble(amount) * 0, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                            netAmount = Math.Round(amount - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            extraAmount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394197))))
                            totalAmount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394182))))
                        End If
                        ' Appended in this order: amount, extraAmount, totalAmount, a constant 0
                        ' and discount, each after the separator text.
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(amount)
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(extraAmount)
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(totalAmount)
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(0)
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(discount)
                        ' The note is reset to the short form, meaning the prefix plus the first
                        ' column, whatever the mode, before it is escaped into the detail
                        ' statement.
                        noteText = CallerVerifier.GetString2(-1143390223) & drv.Item(CallerVerifier.GetString2(-1143394085))
                        ' _isDirty here is the per-account flag read earlier, not
                        ' DataAccess.IsDirty. It chooses between two fixed literals in the closing
                        ' part of the detail statement.
                        _selectedStatusCode += CallerVerifier.GetString2(-1144209865) & IIf(_isDirty, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(noteText) & CallerVerifier.GetString2(-1144101318)
                        command.CommandText = _selectedStatusCode
                        command.ExecuteNonQuery()
                        ' The counter update runs only when a sequence number was drawn. It embeds
                        ' sequenceNumber twice together with _accountId, so the stored counter
                        ' moves to the number this entry used.
                        If _isLoaded Then
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144354519) & sequenceNumber & CallerVerifier.GetString2(-1144354543) & _accountId.ToString & CallerVerifier.GetString2(-1144354075) & sequenceNumber & CallerVerifier.GetString2(-1144354057)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                        End If
                        ' A statement keyed on the new entry id, in which
                        ' FormLauncher.ColorSchemeIndex appears four times. The statement after it
                        ' uses that index once more; both run for every entry on this path.
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        command.ExecuteNonQuery()
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _newEntryId.ToString
                        command.CommandText = _selectedCustomerCode
                        command.ExecuteNonQuery()
                        ' The link statement runs only when the box is ticked and a linked id was
                        ' found, that is, when linkedText differs from the fallback literal.
                        If Me.EnableCheckBox.Checked Then
                            If linkedText <> CallerVerifier.GetString2(-1144224437) Then
                                _selectedCustomerCode = CallerVerifier.GetString2(-1143406328) & _newEntryId.ToString
                                command.CommandText = _selectedCustomerCode
                                command.ExecuteNonQuery()
                            End If
                        End If
                        ' Four more statements follow in fixed order. The first and last are keyed
                        ' on the new id, and the two in between are fixed text that takes no
                        ' values from this click.
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144353112) & _newEntryId.ToString & CallerVerifier.GetString2(-1144253922)
                        command.CommandText = _selectedCustomerCode
                        command.ExecuteNonQuery()
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144352947)
                        command.CommandText = _selectedCustomerCode
                        command.ExecuteNonQuery()
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144352362)
                        command.CommandText = _selectedCustomerCode
                        command.ExecuteNonQuery()
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144351891) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        command.ExecuteNonQuery()
                        ' The second character of FormLauncher.CodeChars, compared with a fixed
                        ' text, switches on three extra statements for the new entry.
                        If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144351625) & _newEntryId.ToString & CallerVerifier.GetString2(-1144051193)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            ' FormLauncher.PendingAmount is written twice, each time converted to
                            ' text and passed through NormalizeDecimalPoint, into a statement
                            ' keyed on the new id.
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144350654) & _newEntryId.ToString & CallerVerifier.GetString2(-1144350345) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                        End If
                        ' _isDirty chooses between DataAccess.ExportFolderName and a fixed literal
                        ' for the last statement keyed on the first entry.
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144350035) & IIf(_isDirty, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        command.ExecuteNonQuery()
                        ' Second entry: the same steps repeat with the status lookup value in
                        ' place of the region value. _accountId, _lastQuery, _isLoaded and
                        ' _isDirty are all read again, so the second entry can use a different
                        ' counter and different flags than the first.
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144355073) & Me.StatusLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        _accountId = command.ExecuteScalar
                        If _accountId = 0 Then _accountId = Me.StatusLookUp.EditValue
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144355187) & _accountId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        _lastQuery = command.ExecuteScalar
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144355260) & _accountId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        _isLoaded = command.ExecuteScalar
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144355303) & _accountId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        _isDirty = command.ExecuteScalar
                        ' The sequence number is drawn afresh for the status account. With
                        ' _isLoaded off, _lastQuery is blanked and 0 is used, exactly as for the
                        ' first entry.
                        If _isLoaded Then
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144354656) & _accountId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            sequenceNumber = command.ExecuteScalar
                            sequenceNumber += 1
                        Else
                            _lastQuery = String.Empty
                            sequenceNumber = 0
                        End If
                        ' The linked id for the status value is read with its own query text,
                        ' which differs from the one used for the region value. A result of 0
                        ' again falls back to the literal.
                        If Me.EnableCheckBox.Checked = True Then
                            _selectedCustomerCode = CallerVerifier.GetString2(-1143405903) & Me.StatusLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            Dim nextLinkedId As Integer = command.ExecuteScalar
                            If nextLinkedId = 0 Then
                                linkedText = CallerVerifier.GetString2(-1144224437)
                            Else
                                linkedText = nextLinkedId
                            End If
                        Else
                            linkedText = CallerVerifier.GetString2(-1144224437)
                        End If
                        ' nextGroupId uses a query text of its own for the status value. When it
                        ' is 0 the literal is written instead.
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144511450) & Me.StatusLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        Dim nextGroupId As Integer = command.ExecuteScalar
                        ' The note is rebuilt from the same row with the same mode rule, because
                        ' the short form was assigned to noteText for the first entry's detail
                        ' statement.
                        If Me.ModeLookUp.EditValue = 1 Then
                            noteText = CallerVerifier.GetString2(-1143390223) & drv.Item(CallerVerifier.GetString2(-1143394085)) & CallerVerifier.GetString2(-1144118488) & drv.Item(CallerVerifier.GetString2(-1143394284)) & CallerVerifier.GetString2(-1143390244) & drv.Item(CallerVerifier.GetString2(-1143393818)) & CallerVerifier.GetString2(-1143390279) & drv.Item(CallerVerifier.GetString2(-1143394234)) & CallerVerifier.GetString2(-1143390334) & drv.Item(CallerVerifier.GetString2(-1143394244))
                        Else
                            noteText = CallerVerifier.GetString2(-1143390223) & drv.Item(CallerVerifier.GetString2(-1143394085))
                        End If
                        ' Same layout as the first entry's statement. The product id and key,
                        ' categoryText, both lookups, and the date and time text carry over. The
                        ' status value, _lastQuery, the sequence number, nextGroupId and
                        ' linkedText belong to the second entry.
                        _selectedCustomerCode = CallerVerifier.GetString2(-1143390355) & productId.ToString & CallerVerifier.GetString2(-1144066343) & productKey.ToString & CallerVerifier.GetString2(-1144120393) & Me.StatusLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(_lastQuery) & CallerVerifier.GetString2(-1144016215) & IIf(sequenceNumber = 0, CallerVerifier.GetString2(-1144224437), sequenceNumber.ToString) & CallerVerifier.GetString2(-1144120393) & String.Empty & AppHelper.QuoteWithSuffix(Me.StartDateEdit.Text, String.Empty) & CallerVerifier.GetString2(-1144185606) & Me.StartTimeEdit.Text & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(firstLookup) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(secondLookup) & CallerVerifier.GetString2(-1144016215) & IIf(nextGroupId = 0, CallerVerifier.GetString2(-1144224437), nextGroupId.ToString) & CallerVerifier.GetString2(-1144066343) & Me.TypeLookUp.EditValue & CallerVerifier.GetString2(-1144066343) & categoryText & CallerVerifier.GetString2(-1144066343) & linkedText & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(noteText) & CallerVerifier.GetString2(-1143165451) & CallerVerifier.GetString2(-1143406414)
                        command.CommandText = _selectedCustomerCode
                        command.ExecuteNonQuery()
                        ' The id read here replaces _newEntryId, so everything after this point
                        ' refers to the second entry. The first entry is now reachable only as
                        ' _savedIds(0).
                        command.CommandText = CallerVerifier.GetString2(-1144354481)
                        _newEntryId = command.ExecuteScalar
                        If _newEntryId > 0 Then
                            _savedIds.Add(_newEntryId)
                            ' The values are re-read from the same row. unitPrice, quantity and
                            ' the amounts therefore match the first entry's unless the row changed
                            ' in between.
                            unitPrice = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143393852))))
                            _selectedStatusCode = CallerVerifier.GetString2(-1143406488) & _newEntryId.ToString & CallerVerifier.GetString2(-1144066343) & sourceId.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(drv.Item(CallerVerifier.GetString2(-1143394117))) & CallerVerifier.GetString2(-1144101247)
                            _selectedCustomerCode = CallerVerifier.GetString2(-1143406181) & sourceId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            ' A failing taxId read rolls back both entries, including the first
                            ' one already written in this transaction.
                            Try
                                Dim taxId As Integer = command.ExecuteScalar
                                _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & taxId.ToString
                            Catch ex As Exception
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117217)), 0), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                transaction.Rollback()
                                Exit Sub
                            End Try
                            Try
                                _selectedCustomerCode = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144127086), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143406267) & sourceId.ToString & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = _selectedCustomerCode
                                Dim accountNumber As Integer = command.ExecuteScalar
                                _selectedStatusCode += CallerVerifier.GetString2(-1144066343) & IIf(accountNumber = 0, CallerVerifier.GetString2(-1144224437), accountNumber.ToString)
                            Catch ex As Exception
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143436137) & ex.Message.ToString, 10000)
                                transaction.Rollback()
                                Exit Sub
                            End Try
                            ' The same four row values as for the first entry, in the same order
                            ' and through the same conversion pair.
                            quantity = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394188))))
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(quantity)
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394123)))))
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(unitPrice)
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143195820)))))
                            ' The amount rule is the same as for the first entry: the row amount
                            ' in mode 1, unitPrice times the second column otherwise, and discount
                            ' 0.
                            If Me.ModeLookUp.EditValue = 1 Then
                                amount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394170))))
                                discount = Math.Round(Convert.ToDouble(amount) * 0, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                netAmount = Math.Round(amount - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                extraAmount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394197))))
                                totalAmount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394182))))
                            Else
                                amount = unitPrice * Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394123))))
                                discount = Math.Round(Convert.ToDouble(amount) * 0, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                netAmount = Math.Round(amount - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                extraAmount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394197))))
                                totalAmount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394182))))
                            End If
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(amount)
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(extraAmount)
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(totalAmount)
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(0)
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(discount)
                            noteText = CallerVerifier.GetString2(-1143390223) & drv.Item(CallerVerifier.GetString2(-1143394085))
                            ' The detail statement closes with the literal chosen by the status
                            ' account's own _isDirty and the short note.
                            _selectedStatusCode += CallerVerifier.GetString2(-1144209865) & IIf(_isDirty, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(noteText) & CallerVerifier.GetString2(-1144101318)
                            command.CommandText = _selectedStatusCode
                            command.ExecuteNonQuery()
                            ' The counter is written back for the status account only if it keeps
                            ' one.
                            If _isLoaded Then
                                _selectedCustomerCode = CallerVerifier.GetString2(-1144354519) & sequenceNumber & CallerVerifier.GetString2(-1144354543) & _accountId.ToString & CallerVerifier.GetString2(-1144354075) & sequenceNumber & CallerVerifier.GetString2(-1144354057)
                                command.CommandText = _selectedCustomerCode
                                command.ExecuteNonQuery()
                            End If
                            ' The same ColorSchemeIndex statements as for the first entry, now
                            ' keyed on the second id.
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _newEntryId.ToString
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            If Me.EnableCheckBox.Checked Then
                                If linkedText <> CallerVerifier.GetString2(-1144224437) Then
                                    _selectedCustomerCode = CallerVerifier.GetString2(-1143406328) & _newEntryId.ToString
                                    command.CommandText = _selectedCustomerCode
                                    command.ExecuteNonQuery()
                                End If
                            End If
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144353112) & _newEntryId.ToString & CallerVerifier.GetString2(-1144253922)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144352947)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144352362)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144351891) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            ' The same CodeChars switch and PendingAmount statements apply to the
                            ' second entry.
                            If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then
                                _selectedCustomerCode = CallerVerifier.GetString2(-1144351625) & _newEntryId.ToString & CallerVerifier.GetString2(-1144051193)
                                command.CommandText = _selectedCustomerCode
                                command.ExecuteNonQuery()
                                _selectedCustomerCode = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = _selectedCustomerCode
                                command.ExecuteNonQuery()
                                _selectedCustomerCode = CallerVerifier.GetString2(-1144350654) & _newEntryId.ToString & CallerVerifier.GetString2(-1144350345) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = _selectedCustomerCode
                                command.ExecuteNonQuery()
                            End If
                            ' ExportFolderName or the literal, chosen by the status account's
                            ' _isDirty.
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144350035) & IIf(_isDirty, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            ' With both ids present, the pair is linked in both directions, first
                            ' (0, 1) and then (1, 0). This relies on _savedIds holding exactly
                            ' this click's two ids, which the Clear at the start guarantees.
                            _selectedCustomerCode = CallerVerifier.GetString2(-1143406014) & _savedIds(0).ToString & CallerVerifier.GetString2(-1144120393) & _savedIds(1).ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            _selectedCustomerCode = CallerVerifier.GetString2(-1143406014) & _savedIds(1).ToString & CallerVerifier.GetString2(-1144120393) & _savedIds(0).ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                        Else
                            ' Reached when the second id is not positive. The rollback also undoes
                            ' everything written for the first entry, so a partial pair is never
                            ' kept.
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143434597)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            transaction.Rollback()
                            Exit Sub
                        End If
                    Else
                        ' Reached when the first id is not positive. Nothing of the pair is kept,
                        ' and _savedIds stays empty.
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143434597)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        transaction.Rollback()
                        Exit Sub
                    End If
                    ' The commit and the work that follows it share one Try, whose Finally closes
                    ' the connection.
                    Try
                        transaction.Commit()
                        ' _savedIdsText keeps the committed ids joined with the same separator
                        ' text used between values in the statements.
                        _savedIdsText = GridHelper.JoinIntegerList(_savedIds, CallerVerifier.GetString2(-1144066343), True)
                        ' The caption is the translated base text, a fixed joiner and the count,
                        ' which is 2 after a complete save.
                        Me.RemoveButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144496899)) & CallerVerifier.GetString2(-1144118488) & _savedIds.Count.ToString
                        Me.RemoveButton.Visible = True
                        ' Shop sync runs only when the settings value equals 1; False is passed as
                        ' the default when the value is missing.
                        If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144289295), False) = 1 Then
                            ' On this path the shop count is looked up for the region value. A
                            ' count of 0 skips the sync.
                            _selectedCustomerCode = CallerVerifier.GetString2(-1143406055) & Me.RegionLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            Dim shopCount As Integer = DataAccess2.ExecuteScalarInt(_selectedCustomerCode)
                            If shopCount <> 0 Then
                                ' Each saved id is sent once. DatabaseHelper.ShopType 1 uses
                                ' RemoteSync.UploadRows, and any other value uses the quantity
                                ' update call, in both cases with zero and False as the other
                                ' arguments.
                                For index = 0 To _savedIds.Count - 1
                                    If DatabaseHelper.ShopType = 1 Then
                                        RemoteSync.UploadRows(_savedIds(index), 0, False)
                                    Else
                                        WooCommerceSync.UpdateQuantityAsync(_savedIds(index), 0, False, 0)
                                    End If
                                Next
                            End If
                        End If
                    Catch ex As Exception
                        ' An exception from the commit, caption update or sync lands here. It
                        ' rolls back and shows the exception text.
                        transaction.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    Finally
                        ' The connection is closed whether the commit succeeded or not.
                        connection.Close()
                    End Try
                Catch ex As Exception
                    ' Handles exceptions raised between the product lookup and the commit: the
                    ' transaction is rolled back and the message shown.
                    transaction.Rollback()
                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Finally
                    connection.Close()
                End Try
            Else
                ' OleDb path on DataAccess2.ConnectionString. It follows the same steps, but uses
                ' its own command texts for several lookups, the id fetch, the date and the
                ' follow-up statements.
                Dim connection As New OleDbConnection(DataAccess2.ConnectionString)
                Dim command As New OleDbCommand
                ' Newly created, so the connection is opened here. The transaction begins at once
                ' and is assigned to the command, so every statement below is part of it.
                If connection.State = ConnectionState.Closed Then connection.Open()
                Dim transaction As OleDbTransaction = connection.BeginTransaction(IsolationLevel.ReadUncommitted)
                command.Connection = connection
                command.Transaction = transaction
                ' Unlike the SqlClient path, the account lookups sit inside this Try, so their
                ' failures also roll back and close the connection.
                Try
                    ' The account id is resolved from the region value with this path's own query
                    ' text, falling back to the region value itself when the result is 0.
                    _selectedCustomerCode = CallerVerifier.GetString2(-1144349925) & Me.RegionLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    command.CommandText = _selectedCustomerCode
                    _accountId = command.ExecuteScalar
                    If _accountId = 0 Then _accountId = Me.RegionLookUp.EditValue
                    ' _lastQuery and _isLoaded use query texts specific to this path. The _isDirty
                    ' read uses the same text as the SqlClient path.
                    _selectedCustomerCode = CallerVerifier.GetString2(-1144349518) & _accountId.ToString & CallerVerifier.GetString2(-1144100262)
                    command.CommandText = _selectedCustomerCode
                    _lastQuery = command.ExecuteScalar
                    _selectedCustomerCode = CallerVerifier.GetString2(-1144511328) & _accountId.ToString & CallerVerifier.GetString2(-1144100262)
                    command.CommandText = _selectedCustomerCode
                    _isLoaded = command.ExecuteScalar
                    _selectedCustomerCode = CallerVerifier.GetString2(-1144355303) & _accountId.ToString & CallerVerifier.GetString2(-1144100262)
                    command.CommandText = _selectedCustomerCode
                    _isDirty = command.ExecuteScalar
                    ' The product id and the product-key check work as on the SqlClient path but
                    ' with this path's query text; 0 rolls back and exits.
                    Dim productId As Integer = Me.ProductSearchLookUp.EditValue
                    _selectedCustomerCode = CallerVerifier.GetString2(-1143405608) & productId.ToString & CallerVerifier.GetString2(-1144253922)
                    command.CommandText = _selectedCustomerCode
                    Dim productKey As Integer = command.ExecuteScalar
                    If productKey = 0 Then
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143436973)), 0), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        transaction.Rollback()
                        Exit Sub
                    End If
                    ' The sequence rule is the same: the stored value plus one when _isLoaded is
                    ' set, otherwise 0 and a blank _lastQuery.
                    If _isLoaded Then
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144354656) & _accountId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        sequenceNumber = command.ExecuteScalar
                        sequenceNumber += 1
                    Else
                        _lastQuery = String.Empty
                        sequenceNumber = 0
                    End If
                    Dim linkedText As String
                    ' The linked id query text here is the same one used later for the status
                    ' value on this path.
                    If Me.EnableCheckBox.Checked = True Then
                        _selectedCustomerCode = CallerVerifier.GetString2(-1143405704) & Me.RegionLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        Dim linkedId As Integer = command.ExecuteScalar
                        If linkedId = 0 Then
                            linkedText = CallerVerifier.GetString2(-1144224437)
                        Else
                            linkedText = linkedId
                        End If
                    Else
                        linkedText = CallerVerifier.GetString2(-1144224437)
                    End If
                    ' The groupId query text is likewise shared by both entries on this path.
                    _selectedCustomerCode = CallerVerifier.GetString2(-1143115217) & Me.RegionLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    command.CommandText = _selectedCustomerCode
                    Dim groupId As Integer = command.ExecuteScalar
                    Dim categoryText As String
                    If GridHelper.ValidateLookUpEdit(Me.CategoryLookUp, String.Empty, False, False) Then
                        categoryText = Me.CategoryLookUp.EditValue.ToString
                    Else
                        categoryText = CallerVerifier.GetString2(-1144224437)
                    End If
                    Dim noteText As String
                    If Me.ModeLookUp.EditValue = 1 Then
                        noteText = CallerVerifier.GetString2(-1143390223) & drv.Item(CallerVerifier.GetString2(-1143394085)) & CallerVerifier.GetString2(-1144118488) & drv.Item(CallerVerifier.GetString2(-1143394284)) & CallerVerifier.GetString2(-1143390244) & drv.Item(CallerVerifier.GetString2(-1143393818)) & CallerVerifier.GetString2(-1143390279) & drv.Item(CallerVerifier.GetString2(-1143394234)) & CallerVerifier.GetString2(-1143390334) & drv.Item(CallerVerifier.GetString2(-1143394244))
                    Else
                        noteText = CallerVerifier.GetString2(-1143390223) & drv.Item(CallerVerifier.GetString2(-1143394085))
                    End If
                    ' The entry statement has the same layout as on the SqlClient path. The date,
                    ' however, is built from two fixed texts around AppHelper.SwapDayMonthFormat
                    ' applied to the date editor text, and the time follows after a different
                    ' joiner.
                    _selectedCustomerCode = CallerVerifier.GetString2(-1143390355) & productId.ToString & CallerVerifier.GetString2(-1144066343) & productKey.ToString & CallerVerifier.GetString2(-1144120393) & Me.RegionLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(_lastQuery) & CallerVerifier.GetString2(-1144016215) & IIf(sequenceNumber = 0, CallerVerifier.GetString2(-1144224437), sequenceNumber.ToString) & CallerVerifier.GetString2(-1144120393) & CallerVerifier.GetString2(-1144074046) & AppHelper.SwapDayMonthFormat(Me.StartDateEdit.Text) & CallerVerifier.GetString2(-1144349246) & Me.StartTimeEdit.Text & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(firstLookup) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(secondLookup) & CallerVerifier.GetString2(-1144016215) & IIf(groupId = 0, CallerVerifier.GetString2(-1144224437), groupId.ToString) & CallerVerifier.GetString2(-1144066343) & Me.TypeLookUp.EditValue & CallerVerifier.GetString2(-1144066343) & categoryText & CallerVerifier.GetString2(-1144066343) & linkedText & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(noteText) & CallerVerifier.GetString2(-1143165451) & CallerVerifier.GetString2(-1143406414)
                    command.CommandText = _selectedCustomerCode
                    command.ExecuteNonQuery()
                    ' A fixed command specific to this path returns the id of the entry just
                    ' written, on the same connection and transaction.
                    command.CommandText = CallerVerifier.GetString2(-1144202308)
                    _newEntryId = command.ExecuteScalar
                    ' A non-positive id ends in the warning and rollback in the Else below.
                    If _newEntryId > 0 Then
                        _savedIds.Add(_newEntryId)
                        Dim unitPrice As Decimal = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143393852))))
                        ' The detail statement is built exactly as on the SqlClient path: source
                        ' id, text column, taxId, accountNumber, four row values and five amount
                        ' fields.
                        _selectedStatusCode = CallerVerifier.GetString2(-1143406488) & _newEntryId.ToString & CallerVerifier.GetString2(-1144066343) & sourceId.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(drv.Item(CallerVerifier.GetString2(-1143394117))) & CallerVerifier.GetString2(-1144101247)
                        _selectedCustomerCode = CallerVerifier.GetString2(-1143406181) & sourceId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        Try
                            Dim taxId As Integer = command.ExecuteScalar
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & taxId.ToString
                        Catch ex As Exception
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117217)), 0), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            transaction.Rollback()
                            Exit Sub
                        End Try
                        Try
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144127086), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143406267) & sourceId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            Dim accountNumber As Integer = command.ExecuteScalar
                            _selectedStatusCode += CallerVerifier.GetString2(-1144066343) & IIf(accountNumber = 0, CallerVerifier.GetString2(-1144224437), accountNumber.ToString)
                        Catch ex As Exception
                            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143436137) & ex.Message.ToString, 10000)
                            transaction.Rollback()
                            Exit Sub
                        End Try
                        ' These use the same row columns, conversion pair and order as the
                        ' SqlClient path.
                        Dim quantity As Decimal = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394188))))
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(quantity)
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394123)))))
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(unitPrice)
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143195820)))))
                        Dim amount As Decimal = 0
                        Dim discount As Decimal = 0
                        Dim netAmount As Decimal = 0
                        Dim extraAmount As Decimal = 0
                        Dim totalAmount As Decimal = 0
                        ' The same amount rule applies: the row value in mode 1, unitPrice times
                        ' the second column otherwise, with discount 0.
                        If Me.ModeLookUp.EditValue = 1 Then
                            amount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394170))))
                            discount = Math.Round(Convert.ToDouble(amount) * 0, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                            netAmount = Math.Round(amount - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            extraAmount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394197))))
                            totalAmount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394182))))
                        Else
                            amount = unitPrice * Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394123))))
                            discount = Math.Round(Convert.ToDouble(amount) * 0, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                            netAmount = Math.Round(amount - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            extraAmount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394197))))
                            totalAmount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394182))))
                        End If
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(amount)
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(extraAmount)
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(totalAmount)
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(0)
                        _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(discount)
                        noteText = CallerVerifier.GetString2(-1143390223) & drv.Item(CallerVerifier.GetString2(-1143394085))
                        _selectedStatusCode += CallerVerifier.GetString2(-1144209865) & IIf(_isDirty, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(noteText) & CallerVerifier.GetString2(-1144101318)
                        command.CommandText = _selectedStatusCode
                        command.ExecuteNonQuery()
                        If _isLoaded Then
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144354519) & sequenceNumber & CallerVerifier.GetString2(-1144354543) & _accountId.ToString & CallerVerifier.GetString2(-1144354075) & sequenceNumber & CallerVerifier.GetString2(-1144354057)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                        End If
                        ' The ColorSchemeIndex statement on this path also names a table through
                        ' DataAccess.BuildQualifiedPath, with the index appearing four times in
                        ' all.
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348912) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        command.ExecuteNonQuery()
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _newEntryId.ToString
                        command.CommandText = _selectedCustomerCode
                        command.ExecuteNonQuery()
                        If Me.EnableCheckBox.Checked Then
                            If linkedText <> CallerVerifier.GetString2(-1144224437) Then
                                _selectedCustomerCode = CallerVerifier.GetString2(-1143406328) & _newEntryId.ToString
                                command.CommandText = _selectedCustomerCode
                                command.ExecuteNonQuery()
                            End If
                        End If
                        ' Three statements keyed on the new id replace the SqlClient path's mix of
                        ' keyed and fixed statements.
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144299371) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        command.ExecuteNonQuery()
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144298779) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        command.ExecuteNonQuery()
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144298497) & _newEntryId.ToString & CallerVerifier.GetString2(-1144153456)
                        command.CommandText = _selectedCustomerCode
                        command.ExecuteNonQuery()
                        ' The same CodeChars switch applies, with this path's own texts for the
                        ' three extra statements.
                        If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144298473) & _newEntryId.ToString & CallerVerifier.GetString2(-1144051193)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297268) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144296986) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                        End If
                        ' Unlike the SqlClient path, _isDirty chooses between two fixed literals
                        ' here; DataAccess.ExportFolderName is not used.
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144350035) & IIf(_isDirty, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        command.ExecuteNonQuery()
                        ' One more statement keyed on the new id, which runs only on this path.
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144298284) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        command.ExecuteNonQuery()
                        ' Second entry for the status value. _accountId, _lastQuery, _isLoaded and
                        ' _isDirty are re-read with the same query texts used for the region value
                        ' on this path.
                        _selectedCustomerCode = CallerVerifier.GetString2(-1143405335) & Me.StatusLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        _accountId = command.ExecuteScalar
                        If _accountId = 0 Then _accountId = Me.StatusLookUp.EditValue
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144349518) & _accountId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        _lastQuery = command.ExecuteScalar
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144511328) & _accountId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        _isLoaded = command.ExecuteScalar
                        _selectedCustomerCode = CallerVerifier.GetString2(-1144355303) & _accountId.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        _isDirty = command.ExecuteScalar
                        If _isLoaded Then
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144354656) & _accountId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            sequenceNumber = command.ExecuteScalar
                            sequenceNumber += 1
                        Else
                            _lastQuery = String.Empty
                            sequenceNumber = 0
                        End If
                        If Me.EnableCheckBox.Checked = True Then
                            _selectedCustomerCode = CallerVerifier.GetString2(-1143405704) & Me.StatusLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            Dim nextLinkedId As Integer = command.ExecuteScalar
                            If nextLinkedId = 0 Then
                                linkedText = CallerVerifier.GetString2(-1144224437)
                            Else
                                linkedText = nextLinkedId
                            End If
                        Else
                            linkedText = CallerVerifier.GetString2(-1144224437)
                        End If
                        _selectedCustomerCode = CallerVerifier.GetString2(-1143115217) & Me.StatusLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = _selectedCustomerCode
                        Dim nextGroupId As Integer = command.ExecuteScalar
                        If Me.ModeLookUp.EditValue = 1 Then
                            noteText = CallerVerifier.GetString2(-1143390223) & drv.Item(CallerVerifier.GetString2(-1143394085)) & CallerVerifier.GetString2(-1144118488) & drv.Item(CallerVerifier.GetString2(-1143394284)) & CallerVerifier.GetString2(-1143390244) & drv.Item(CallerVerifier.GetString2(-1143393818)) & CallerVerifier.GetString2(-1143390279) & drv.Item(CallerVerifier.GetString2(-1143394234)) & CallerVerifier.GetString2(-1143390334) & drv.Item(CallerVerifier.GetString2(-1143394244))
                        Else
                            noteText = CallerVerifier.GetString2(-1143390223) & drv.Item(CallerVerifier.GetString2(-1143394085))
                        End If
                        ' Same layout as the first entry's statement on this path, with the status
                        ' value, its sequence number, nextGroupId and linkedText.
                        _selectedCustomerCode = CallerVerifier.GetString2(-1143390355) & productId.ToString & CallerVerifier.GetString2(-1144066343) & productKey.ToString & CallerVerifier.GetString2(-1144120393) & Me.StatusLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(_lastQuery) & CallerVerifier.GetString2(-1144016215) & IIf(sequenceNumber = 0, CallerVerifier.GetString2(-1144224437), sequenceNumber.ToString) & CallerVerifier.GetString2(-1144120393) & CallerVerifier.GetString2(-1144074046) & AppHelper.SwapDayMonthFormat(Me.StartDateEdit.Text) & CallerVerifier.GetString2(-1144349246) & Me.StartTimeEdit.Text & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(firstLookup) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(secondLookup) & CallerVerifier.GetString2(-1144016215) & IIf(nextGroupId = 0, CallerVerifier.GetString2(-1144224437), nextGroupId.ToString) & CallerVerifier.GetString2(-1144066343) & Me.TypeLookUp.EditValue & CallerVerifier.GetString2(-1144066343) & categoryText & CallerVerifier.GetString2(-1144066343) & linkedText & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(noteText) & CallerVerifier.GetString2(-1143165451) & CallerVerifier.GetString2(-1143406414)
                        command.CommandText = _selectedCustomerCode
                        command.ExecuteNonQuery()
                        ' The second id replaces _newEntryId. The first entry remains in
                        ' _savedIds(0).
                        command.CommandText = CallerVerifier.GetString2(-1144202308)
                        _newEntryId = command.ExecuteScalar
                        If _newEntryId > 0 Then
                            _savedIds.Add(_newEntryId)
                            unitPrice = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143393852))))
                            _selectedStatusCode = CallerVerifier.GetString2(-1143406488) & _newEntryId.ToString & CallerVerifier.GetString2(-1144066343) & sourceId.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(drv.Item(CallerVerifier.GetString2(-1143394117))) & CallerVerifier.GetString2(-1144101247)
                            _selectedCustomerCode = CallerVerifier.GetString2(-1143406181) & sourceId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            Try
                                Dim taxId As Integer = command.ExecuteScalar
                                _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & taxId.ToString
                            Catch ex As Exception
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117217)), 0), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                transaction.Rollback()
                                Exit Sub
                            End Try
                            Try
                                _selectedCustomerCode = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144127086), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143406267) & sourceId.ToString & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = _selectedCustomerCode
                                Dim accountNumber As Integer = command.ExecuteScalar
                                _selectedStatusCode += CallerVerifier.GetString2(-1144066343) & IIf(accountNumber = 0, CallerVerifier.GetString2(-1144224437), accountNumber.ToString)
                            Catch ex As Exception
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143436137) & ex.Message.ToString, 10000)
                                transaction.Rollback()
                                Exit Sub
                            End Try
                            quantity = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394188))))
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(quantity)
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394123)))))
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(unitPrice)
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143195820)))))
                            If Me.ModeLookUp.EditValue = 1 Then
                                amount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394170))))
                                discount = Math.Round(Convert.ToDouble(amount) * 0, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                netAmount = Math.Round(amount - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                extraAmount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394197))))
                                totalAmount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394182))))
                            Else
                                amount = unitPrice * Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394123))))
                                discount = Math.Round(Convert.ToDouble(amount) * 0, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                netAmount = Math.Round(amount - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                extraAmount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394197))))
                                totalAmount = Convert.ToDecimal(AppHelper.NormalizeDecimalComma(drv.Item(CallerVerifier.GetString2(-1143394182))))
                            End If
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(amount)
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(extraAmount)
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(totalAmount)
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(0)
                            _selectedStatusCode &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(discount)
                            noteText = CallerVerifier.GetString2(-1143390223) & drv.Item(CallerVerifier.GetString2(-1143394085))
                            _selectedStatusCode += CallerVerifier.GetString2(-1144209865) & IIf(_isDirty, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(noteText) & CallerVerifier.GetString2(-1144101318)
                            command.CommandText = _selectedStatusCode
                            command.ExecuteNonQuery()
                            If _isLoaded Then
                                _selectedCustomerCode = CallerVerifier.GetString2(-1144354519) & sequenceNumber & CallerVerifier.GetString2(-1144354543) & _accountId.ToString & CallerVerifier.GetString2(-1144354075) & sequenceNumber & CallerVerifier.GetString2(-1144354057)
                                command.CommandText = _selectedCustomerCode
                                command.ExecuteNonQuery()
                            End If
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348912) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & _newEntryId.ToString
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            If Me.EnableCheckBox.Checked Then
                                If linkedText <> CallerVerifier.GetString2(-1144224437) Then
                                    _selectedCustomerCode = CallerVerifier.GetString2(-1143406328) & _newEntryId.ToString
                                    command.CommandText = _selectedCustomerCode
                                    command.ExecuteNonQuery()
                                End If
                            End If
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144299371) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144298779) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144298497) & _newEntryId.ToString & CallerVerifier.GetString2(-1144153456)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then
                                _selectedCustomerCode = CallerVerifier.GetString2(-1144298473) & _newEntryId.ToString & CallerVerifier.GetString2(-1144051193)
                                command.CommandText = _selectedCustomerCode
                                command.ExecuteNonQuery()
                                _selectedCustomerCode = CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297268) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = _selectedCustomerCode
                                command.ExecuteNonQuery()
                                _selectedCustomerCode = CallerVerifier.GetString2(-1144296986) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = _selectedCustomerCode
                                command.ExecuteNonQuery()
                            End If
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144350035) & IIf(_isDirty, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            _selectedCustomerCode = CallerVerifier.GetString2(-1144298284) & _newEntryId.ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            ' The same two-way link as on the SqlClient path, relying on _savedIds
                            ' holding exactly these two ids.
                            _selectedCustomerCode = CallerVerifier.GetString2(-1143406014) & _savedIds(0).ToString & CallerVerifier.GetString2(-1144120393) & _savedIds(1).ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                            _selectedCustomerCode = CallerVerifier.GetString2(-1143406014) & _savedIds(1).ToString & CallerVerifier.GetString2(-1144120393) & _savedIds(0).ToString & CallerVerifier.GetString2(-1144100262)
                            command.CommandText = _selectedCustomerCode
                            command.ExecuteNonQuery()
                        Else
                            ' The second id was not positive, so both entries are rolled back.
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143434597)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            transaction.Rollback()
                            Exit Sub
                        End If
                    Else
                        ' The first id was not positive, so nothing is kept.
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143434597)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        transaction.Rollback()
                        Exit Sub
                    End If
                    Try
                        ' The commit comes first; printing, syncing and clearing the product
                        ' happen only after it succeeds.
                        transaction.Commit()
                        _savedIdsText = GridHelper.JoinIntegerList(_savedIds, CallerVerifier.GetString2(-1144066343), True)
                        Me.RemoveButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144496899)) & CallerVerifier.GetString2(-1144118488) & _savedIds.Count.ToString
                        Me.RemoveButton.Visible = True
                        ' This path prints each committed entry through
                        ' ReportContext.PrintJobRunner.PrintEntry. The SqlClient path has no print
                        ' step.
                        For index = 0 To _savedIds.Count - 1
                            ReportContext.PrintJobRunner.PrintEntry(Me, _savedIds(index), False, False, True, 0D, 0D, True, True, True, True, String.Empty, String.Empty, 0, Nothing)
                        Next
                        ' The same settings check as on the other path gates the shop sync.
                        If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144289295), False) = 1 Then
                            ' Here the shop count is keyed on the status value, with a different
                            ' query text from the region-based check on the SqlClient path.
                            _selectedCustomerCode = CallerVerifier.GetString2(-1143405434) & Me.StatusLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                            Dim shopCount As Integer = DataAccess2.ExecuteScalarInt(_selectedCustomerCode)
                            If shopCount <> 0 Then
                                For syncIndex = 0 To _savedIds.Count - 1
                                    If DatabaseHelper.ShopType = 1 Then
                                        RemoteSync.UploadRows(_savedIds(syncIndex), 0, False)
                                    Else
                                        WooCommerceSync.UpdateQuantityAsync(_savedIds(syncIndex), 0, False, 0)
                                    End If
                                Next
                            End If
                        End If
                        ' Clearing the product selection happens only on this path, and only after
                        ' the commit, printing and sync have finished.
                        Me.ProductSearchLookUp.EditValue = DBNull.Value
                    Catch ex As Exception
                        transaction.Rollback()
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    Finally
                        connection.Close()
                    End Try
                Catch ex As Exception
                    ' Catches failures from the account lookups through the last statement; it
                    ' rolls back and shows the message.
                    transaction.Rollback()
                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Finally
                    connection.Close()
                End Try
            End If
        Catch ex As Exception
            ' The outermost handler catches anything raised before a transaction exists, and, on
            ' the SqlClient path, from the account lookups that run before the inner Try. It only
            ' shows the message.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every exit, including each Exit Sub above, so the import button never stays
            ' disabled.
            Me.ImportButton.Enabled = True
        End Try
    End Sub
End Class
