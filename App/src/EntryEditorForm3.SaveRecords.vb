' Saves the entry shown on the form as one header row plus up to four groups of posting
' statements. Every statement is sent as SQL text over one connection inside one SqlTransaction.
' SaveRecords first runs its up-front checks and a Yes/No/Cancel confirmation, then inserts the
' header and reads a scalar back as RowIndex; when that value is positive it runs four guarded
' blocks in order, and each later block reuses Retries, Index and Path set by the first. A failed
' check, a missing row or an exception inside a block rolls the whole transaction back and returns
' False. After commit it stores RowIndex in _recordId, reloads the form and may open a follow-up
' form; the click handler awaits it and only on True writes the lookup preferences, prints the
' report and reloads the form values.
Imports DevExpress.XtraEditors

Partial Public Class EntryEditorForm3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True after Transaction.Commit succeeds, and also when a later step fails once the
    ''' transaction is already finished; every other exit shows a message box first and returns
    ''' False, so the caller does not report those failures again. Nothing is awaited before the
    ''' commit, so all the database work runs synchronously on the calling thread, which for the
    ''' click handler is the UI thread. Exceptions raised before the outer Try are not caught here
    ''' and surface through the returned Task, where the click handler's own Try catches them.
    ''' </summary>
    Private Async Function SaveRecords() As Task(Of Boolean)
        ' A fixed value of MainMenuHelper.SentinelValue blocks saving: the error box is shown and
        ' False is returned before validation, before the settings read and before any database
        ' work.
        If MainMenuHelper.SentinelValue = 657893 Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144283204)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        ' A False result from ValidateInput ends the save here without a message from this method,
        ' still before any connection exists.
        If ValidateInput() = False Then Return False
        ' The code built from the status lookup must come back exactly 18 characters long. Any
        ' other length, including an empty result, shows an error and stops. Name then becomes the
        ' first value of the header insert.
        Dim Name As String = PostingService.FormatTimestampedCode(CStr(StatusLookUp.EditValue))
        If Name.Length <> 18 Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143434488)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Dim Description As String = String.Empty
        Dim Count As Integer = 0
        ' The settings value is read twice. The first read uses String.Empty as the default only
        ' to test that the value exists and is not empty. A missing or empty value shows an
        ' information box and returns False without touching the database.
        If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty).ToString.Length > 0 Then
            ' Count is written into every posting insert below. Integer.Parse runs outside the
            ' outer Try, so a non-numeric value such as "12a" throws FormatException straight out
            ' of this method rather than taking a rollback path; the click handler catches it and
            ' shows its timed alert.
            Count = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), DBNull.Value)))
        Else
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142976108)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        ' Title and Code are looked up once per save and escaped into every posting insert, so all
        ' posting groups of one save share the same pair. Index and Offset start at 0. The first
        ' block fills Index, and the later blocks use it as their Offset fallback.
        Dim Index As Integer = 0, Offset As Integer = 0, Title As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355584)), Code As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355564))
        ' Total, Limit, Position and Version each hold the scalar read back after one of the later
        ' posting inserts. Each must come back above 0, or that block rolls the save back.
        Dim Total As Integer = 0, Limit As Integer = 0, Position As Integer = 0, Version As Integer = 0
        ' Only an explicit Yes continues; No, Cancel or closing the box returns False. The prompt
        ' comes before the connection is created, so declining leaves nothing open and nothing
        ' written.
        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143434089)), TranslationModule.Translate(CallerVerifier.GetString2(-1143434240)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> Windows.Forms.DialogResult.Yes Then Return False
        ' One connection, one command and one transaction serve every statement below. The command
        ' is enlisted once, so each later CommandText assignment runs in the same transaction, and
        ' a single Rollback undoes the header and all postings together.
        Dim Connection As SqlClient.SqlConnection = New SqlClient.SqlConnection(DataAccess.ConnectionString)
        Dim Command As SqlClient.SqlCommand = New SqlClient.SqlCommand
        ' The connection has just been created, so it is always Closed here and Open always runs.
        ' Open and BeginTransaction come before the outer Try, so their exceptions go to the
        ' caller without passing through the Catch at the end.
        If Connection.State = ConnectionState.Closed Then Connection.Open()
        Dim Transaction As SqlClient.SqlTransaction = Connection.BeginTransaction
        Command.Connection = Connection
        Command.Transaction = Transaction
        Try
            ' Sql starts the column part and Key the value part of the header insert. The two grow
            ' side by side through the helper calls below and are joined into one statement
            ' afterwards.
            Dim Sql As String = CallerVerifier.GetString2(-1143433737)
            ' Key begins with Name, the status, category and type lookups, the quoted start date
            ' and the escaped name, followed by the product, quantity, supplier, contact, discount
            ' and extra values. Quantity, contact and discount come from each control's Tag. A Tag
            ' of 0 is replaced by the string CallerVerifier.GetString2 returns for -1144224437,
            ' the same fixed replacement string the posting inserts use for zero or empty values.
            Dim Key As String = CallerVerifier.GetString2(-1144101247) & Name & CallerVerifier.GetString2(-1144252568) & StatusLookUp.EditValue & CallerVerifier.GetString2(-1144252568) & CategoryLookUp.EditValue & CallerVerifier.GetString2(-1144252568) & TypeLookUp.EditValue & CallerVerifier.GetString2(-1144016215) & AppHelper.QuoteWithSuffix(StartDateEdit.Text, String.Empty) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(NameTextBox.Text) & CallerVerifier.GetString2(-1144016215) & String.Empty & ProductSearch.EditValue & CallerVerifier.GetString2(-1144066343) & IIf(QuantityTextBox.Tag = 0, CallerVerifier.GetString2(-1144224437), QuantityTextBox.Tag) & CallerVerifier.GetString2(-1144066343) & SupplierSearch.EditValue & CallerVerifier.GetString2(-1144066343) & IIf(ContactEdit.Tag = 0, CallerVerifier.GetString2(-1144224437), ContactEdit.Tag) & CallerVerifier.GetString2(-1144066343) & IIf(DiscountEdit.Tag = 0, CallerVerifier.GetString2(-1144224437), DiscountEdit.Tag) & CallerVerifier.GetString2(-1144066343) & ExtraEdit.EditValue.ToString
            ' Each helper receives a value, a column name string, and both Sql and Key, so the
            ' column and the value for one field are handled together in a single call. Keep that
            ' pairing when adding a field, because columns and values must stay in the same order.
            AppHelper.AppendFieldIfNotEmpty(AccountEdit.Text, CallerVerifier.GetString2(-1143433935), Sql, Key)
            AppHelper.AppendFieldIfNotEmpty(RemarksEdit.Text, CallerVerifier.GetString2(-1143433960), Sql, Key)
            AppHelper.AppendFieldIfNotEmpty(SupplierContactEdit.Text, CallerVerifier.GetString2(-1143433498), Sql, Key)
            AppHelper.AppendFieldIfNotEmpty(SupplierEdit.Text, CallerVerifier.GetString2(-1143433534), Sql, Key)
            ' Lookups are passed as controls to AppendLookUpValue, and WarehouseSearch goes to
            ' AppendSearchLookUpRawValue. The text and decimal helpers receive Text or EditValue
            ' instead.
            AppHelper.AppendLookUpValue(ChannelLookUp, CallerVerifier.GetString2(-1143433555), Sql, Key)
            AppHelper.AppendLookUpValue(RegionLookup, CallerVerifier.GetString2(-1143433543), Sql, Key)
            AppHelper.AppendSearchLookUpRawValue(WarehouseSearch, CallerVerifier.GetString2(-1143433590), Sql, Key)
            ' The numbered edits follow in four groups of six calls: one list field passed with
            ' the flags True, False, False, then two lookups, then three decimal fields.
            AppHelper.AppendFieldToLists(TextEdit01.EditValue, CallerVerifier.GetString2(-1143433575), Sql, Key, True, False, False)
            AppHelper.AppendLookUpValue(UnitLookUp, CallerVerifier.GetString2(-1143433623), Sql, Key)
            AppHelper.AppendLookUpValue(OwnerLookUp, CallerVerifier.GetString2(-1143433603), Sql, Key)
            AppHelper.AppendDecimalField(TextEdit12.EditValue, CallerVerifier.GetString2(-1143433650), Sql, Key)
            AppHelper.AppendDecimalField(ReferenceTextBox.EditValue, CallerVerifier.GetString2(-1143433646), Sql, Key)
            AppHelper.AppendDecimalField(NoteTextBox.EditValue, CallerVerifier.GetString2(-1143433692), Sql, Key)
            AppHelper.AppendFieldToLists(TextEdit11.EditValue, CallerVerifier.GetString2(-1143433718), Sql, Key, True, False, False)
            AppHelper.AppendLookUpValue(LookUpEdit06, CallerVerifier.GetString2(-1143433702), Sql, Key)
            AppHelper.AppendLookUpValue(LookUpEdit05, CallerVerifier.GetString2(-1143433234), Sql, Key)
            AppHelper.AppendDecimalField(TextEdit09.EditValue, CallerVerifier.GetString2(-1143433217), Sql, Key)
            AppHelper.AppendDecimalField(TextEdit08.EditValue, CallerVerifier.GetString2(-1143433277), Sql, Key)
            AppHelper.AppendDecimalField(TextEdit10.EditValue, CallerVerifier.GetString2(-1143433259), Sql, Key)
            AppHelper.AppendFieldToLists(TextEdit07.EditValue, CallerVerifier.GetString2(-1143433285), Sql, Key, True, False, False)
            AppHelper.AppendLookUpValue(LookUpEdit04, CallerVerifier.GetString2(-1143433333), Sql, Key)
            AppHelper.AppendLookUpValue(LookUpEdit03, CallerVerifier.GetString2(-1143433313), Sql, Key)
            AppHelper.AppendDecimalField(TextEdit05.EditValue, CallerVerifier.GetString2(-1143433368), Sql, Key)
            AppHelper.AppendDecimalField(TextEdit04.EditValue, CallerVerifier.GetString2(-1143433348), Sql, Key)
            AppHelper.AppendDecimalField(TextEdit06.EditValue, CallerVerifier.GetString2(-1143433402), Sql, Key)
            AppHelper.AppendFieldToLists(TextEdit03.EditValue, CallerVerifier.GetString2(-1143433388), Sql, Key, True, False, False)
            AppHelper.AppendLookUpValue(LookUpEdit02, CallerVerifier.GetString2(-1143433436), Sql, Key)
            AppHelper.AppendLookUpValue(LookUpEdit01, CallerVerifier.GetString2(-1143433464), Sql, Key)
            AppHelper.AppendDecimalField(ReferenceCodeTextBox.EditValue, CallerVerifier.GetString2(-1143433447), Sql, Key)
            AppHelper.AppendDecimalField(ExtraTextBox.EditValue, CallerVerifier.GetString2(-1143432979), Sql, Key)
            AppHelper.AppendDecimalField(TextEdit02.EditValue, CallerVerifier.GetString2(-1143432969), Sql, Key)
            ' CommentMemo is added with the same flags as the numbered list fields, and the
            ' OptionCheck06 state comes last. CommentMemo text is also escaped into the first
            ' posting insert below.
            AppHelper.AppendFieldToLists(CommentMemo.Text, CallerVerifier.GetString2(-1144495361), Sql, Key, True, False, False)
            AppHelper.AppendBooleanField(OptionCheck06.Checked, CallerVerifier.GetString2(-1143433019), Sql, Key)
            ' The header statement is the column text, a fixed joining string, the value text and
            ' a fixed closing string. The archived insert and the amount insert further down use
            ' the same joining and closing strings.
            Dim Value As String = Sql & CallerVerifier.GetString2(-1144495455) & Key & CallerVerifier.GetString2(-1144100262)
            Command.CommandText = Value
            Command.ExecuteNonQuery()
            ' The follow-up query runs on the same command and transaction right after the insert.
            ' The same query text later reads Flags in the archived block and Position in the
            ' fourth block.
            Command.CommandText = CallerVerifier.GetString2(-1144203384)
            ' RowIndex is assigned through an implicit conversion. No row gives Nothing, which
            ' converts to 0. A DBNull result throws instead and lands in the outer Catch, which
            ' rolls back. After commit RowIndex becomes _recordId, and every posting group's last
            ' statement pairs its own scalar with it.
            Dim RowIndex As Integer = Command.ExecuteScalar
            ' These locals are shared by all four posting blocks and reassigned in each. Path and
            ' Index keep the values set by the first block and become the Label and Offset
            ' fallback for every later lookup whose HasRows query returns False.
            Dim ColumnIndex As Integer, Label As String, HasRows As Boolean, IsValid As Boolean, Attempts As Integer
            ' Retries is declared without an initializer, so it stays 0 whenever the posting
            ' blocks are skipped, and that 0 is what the follow-up form receives.
            Dim Retries As Integer, Path As String = String.Empty, Hash As String
            ' A RowIndex of 0 or less skips all four posting blocks and goes straight to the
            ' commit. The header is then committed on its own.
            If RowIndex > 0 Then
                ' First posting block, run whenever RowIndex is positive. Every path out of it
                ' that does not leave Retries positive rolls back and returns, so the later blocks
                ' can rely on Retries, Index and Path being set.
                Try
                    ' The mapping query for ItemLookup gives ColumnIndex. A result of 0, including
                    ' a query with no row, falls back to the ItemLookup value itself, so the reads
                    ' below use either the mapped id or the original id.
                    Value = CallerVerifier.GetString2(-1144355073) & ItemLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    Command.CommandText = Value
                    ColumnIndex = Command.ExecuteScalar
                    If ColumnIndex = 0 Then ColumnIndex = ItemLookup.EditValue
                    ' With ColumnIndex settled, the same four query keys read Label, HasRows,
                    ' IsValid and Attempts. The same sequence repeats in each later block for its
                    ' own lookup control. HasRows decides whether a counter and a path are read.
                    ' IsValid is passed to BuildPostingLine and chooses between two strings in a
                    ' closing update.
                    Value = CallerVerifier.GetString2(-1144355187) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                    Command.CommandText = Value
                    Label = Command.ExecuteScalar
                    Value = CallerVerifier.GetString2(-1144355260) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                    Command.CommandText = Value
                    HasRows = Command.ExecuteScalar
                    Value = CallerVerifier.GetString2(-1144355303) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                    Command.CommandText = Value
                    IsValid = Command.ExecuteScalar
                    ' Attempts is queried with the original ItemLookup value rather than
                    ' ColumnIndex. A result of 0 is written as the fixed replacement string in the
                    ' insert.
                    Value = CallerVerifier.GetString2(-1144354850) & ItemLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                    Command.CommandText = Value
                    Attempts = Command.ExecuteScalar
                    ' A BatchNumber of 0 stops the save with a message built from _detailText. The
                    ' Return inside this Try still passes through the outer Finally, so the
                    ' connection is closed.
                    If BatchNumber = 0 Then
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143433045)), _detailText), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Transaction.Rollback()
                        Return False
                    End If
                    Retries = 0
                    ' When HasRows is True, the stored counter is read and incremented, so a
                    ' stored 4 gives Index 5. Path becomes Description, a fixed separator and the
                    ' stored path. The new Index is written back after the lines are posted.
                    If HasRows Then
                        Value = CallerVerifier.GetString2(-1144354656) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Index = Command.ExecuteScalar
                        Index = Index + 1
                        Value = CallerVerifier.GetString2(-1143421330) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Path = Command.ExecuteScalar
                        Value = CallerVerifier.GetString2(-1143419357) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Description = Command.ExecuteScalar
                        Path = Description & CallerVerifier.GetString2(-1144118488) & Path
                    Else
                        Description = String.Empty
                        Path = String.Empty
                        Index = 0
                    End If
                    ' Hash takes LookUpEdit07's value only when that lookup validates and the
                    ' archived box is unchecked; otherwise it takes the replacement string. VB's
                    ' And evaluates both sides, so ValidateLookUpEdit runs even when the box is
                    ' checked.
                    If GridHelper.ValidateLookUpEdit(LookUpEdit07, String.Empty, False, False) And Not ArchivedCheckEdit.Checked Then Hash = LookUpEdit07.EditValue Else Hash = CallerVerifier.GetString2(-1144224437)
                    ' The posting insert combines _rowIndex, BatchNumber, the item id, the escaped
                    ' Path, Index, the start date, the name, Title, Code, Attempts, Count, Hash
                    ' and CommentMemo. A zero Index, a zero Attempts and an empty memo are each
                    ' written as the replacement string. A non-empty memo is escaped and wrapped
                    ' between two fixed strings.
                    Value = CallerVerifier.GetString2(-1143432732) & _rowIndex.ToString & CallerVerifier.GetString2(-1144066343) & BatchNumber.ToString & CallerVerifier.GetString2(-1144120393) & ItemLookup.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(Path) & CallerVerifier.GetString2(-1144016215) & IIf(Index = 0, CallerVerifier.GetString2(-1144224437), Index.ToString) & CallerVerifier.GetString2(-1144066343) & AppHelper.QuoteWithSuffix(StartDateEdit.Text, String.Empty) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(NameTextBox.Text) & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(Title) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(Code) & CallerVerifier.GetString2(-1144016215) & IIf(Attempts = 0, CallerVerifier.GetString2(-1144224437), Attempts.ToString) & CallerVerifier.GetString2(-1144066343) & Count.ToString & CallerVerifier.GetString2(-1143421111) & Hash & CallerVerifier.GetString2(-1143421116) & IIf(CommentMemo.Text.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144129864) & AppHelper.EscapeQuotes(CommentMemo.Text) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144100262)
                    Command.CommandText = Value
                    Command.ExecuteNonQuery()
                    ' The scalar read back after this insert becomes Retries and keys every
                    ' statement of this posting group. The same query key yields Total, Limit and
                    ' Version in the later blocks.
                    Command.CommandText = CallerVerifier.GetString2(-1144354481)
                    Retries = Command.ExecuteScalar
                    ' Only a positive Retries goes on to post lines. A value of 0 or less reaches
                    ' the Else branch, which rolls back.
                    If Retries > 0 Then
                        ' Walks the first _retryCount entries of _leftControls and _rightControls
                        ' as pairs. A pair is posted only when its right-hand edit holds a value
                        ' above 0, so zero amounts are skipped without error. The loop leaves
                        ' _currentEdit and _targetEdit on the last pair, and the later blocks show
                        ' _currentEdit.Text in their error messages.
                        For Batch As Integer = 0 To _retryCount - 1
                            _currentEdit = _leftControls(Batch)
                            _targetEdit = _rightControls(Batch)
                            If _targetEdit.EditValue > 0 Then
                                ' The left control's Tag is the key searched in _lineTable through
                                ' Rows.Find, which needs the table to have a primary key. A
                                ' missing row is an error that rolls back the whole save, header
                                ' included.
                                Dim Record As DataRow = _lineTable.Rows.Find(_currentEdit.Tag)
                                If Record Is Nothing Then
                                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143430646)), _currentEdit.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Transaction.Rollback()
                                    Return False
                                End If
                                Dim [Step] As Integer = 0
                                ' [Step] stays 0 unless LookUpEdit08 validates, in which case its
                                ' value is passed as the last argument.
                                If GridHelper.ValidateLookUpEdit(LookUpEdit08, String.Empty, False, False) Then [Step] = LookUpEdit08.EditValue
                                ' BuildPostingLine returns the statement text for one line from
                                ' Retries, the found row, the amount, IsValid, the active box,
                                ' _flagOne and _alternateKeyColumn. The amount text passes through
                                ' NormalizeDecimalComma and then Convert.ToDecimal, which parses
                                ' with the current culture. Text that cannot be parsed throws and
                                ' ends in this block's Catch.
                                Value = PostingService.BuildPostingLine(Retries, Record, String.Empty, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(_targetEdit.EditValue))), IsValid, ActiveCheckEdit.Checked, _flagOne, _alternateKeyColumn, [Step])
                                ' An empty result is not fatal. That line is skipped with a
                                ' ten-second alert showing one column of the row, and both the
                                ' loop and the transaction continue.
                                If Value.Length > 0 Then
                                    Command.CommandText = Value
                                    Command.ExecuteNonQuery()
                                Else
                                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143420727) & Record(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143420744), 10000)
                                End If
                            End If
                        Next
                        ' With rows, the incremented Index is written back for ColumnIndex and
                        ' appears twice in the statement. Without rows, no counter is stored.
                        If HasRows Then
                            Value = CallerVerifier.GetString2(-1144354519) & Index & CallerVerifier.GetString2(-1144825561) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144354075) & Index & CallerVerifier.GetString2(-1144354057)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                        End If
                        ' From here on the statements run once per posting group, keyed by
                        ' Retries. This statement places FormLauncher.ColorSchemeIndex at four
                        ' positions and the next one places it once, each taking its value at save
                        ' time.
                        Value = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144510646) & Retries.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Command.ExecuteNonQuery()
                        Value = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & Retries.ToString
                        Command.CommandText = Value
                        Command.ExecuteNonQuery()
                        Value = CallerVerifier.GetString2(-1144353112) & Retries.ToString & CallerVerifier.GetString2(-1144253922)
                        Command.CommandText = Value
                        Command.ExecuteNonQuery()
                        ' These two statements are fixed texts with no Retries in them. They run
                        ' between the Retries-keyed statements, inside the same transaction, after
                        ' every row written so far.
                        Value = CallerVerifier.GetString2(-1144352947)
                        Command.CommandText = Value
                        Command.ExecuteNonQuery()
                        Value = CallerVerifier.GetString2(-1144352362)
                        Command.CommandText = Value
                        Command.ExecuteNonQuery()
                        Value = CallerVerifier.GetString2(-1144351891) & Retries.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Command.ExecuteNonQuery()
                        ' This group of three statements runs only when the element at index 1 of
                        ' FormLauncher.CodeChars equals the string also used below for a True
                        ' IsValid. FormLauncher.PendingAmount is written twice, taking its
                        ' ToString text through NormalizeDecimalPoint.
                        If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                            Value = CallerVerifier.GetString2(-1144351625) & Retries.ToString & CallerVerifier.GetString2(-1144051193)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & Retries.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144350654) & Retries.ToString & CallerVerifier.GetString2(-1144350345) & Retries.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                        End If
                        ' IsValid chooses which of two fixed strings this update writes for the
                        ' group.
                        Value = CallerVerifier.GetString2(-1144350035) & IIf(IsValid, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & Retries.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Command.ExecuteNonQuery()
                        ' The last statement of the group joins Retries to RowIndex, which ties
                        ' this posting group to the header row inserted above. Every later group
                        ' ends the same way with its own scalar and its own statement key.
                        Value = CallerVerifier.GetString2(-1143418977) & Retries.ToString & CallerVerifier.GetString2(-1144077231) & RowIndex.ToString
                        Command.CommandText = Value
                        Command.ExecuteNonQuery()
                        Value = CallerVerifier.GetString2(-1143419062) & Retries.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Command.ExecuteNonQuery()
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143432933)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Transaction.Rollback()
                        Return False
                    End If
                Catch LastError As Exception
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143432604)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Transaction.Rollback() : Return False
                End Try
                ' Second block, run only when the archived box is checked. It keys on
                ' _activeRowIndex instead of ColumnIndex, and it reads an amount for the Retries
                ' group, which is always positive once control gets here.
                Try
                    If ArchivedCheckEdit.Checked Then
                        Dim Message As String = String.Empty
                        Dim Cancelled As Boolean = True
                        If Cancelled Then
                            ' The counter for _activeRowIndex is read and incremented, so a stored
                            ' 9 gives Offset 10. The message text is then read, and the new
                            ' counter is written back before the insert that uses both.
                            Value = CallerVerifier.GetString2(-1144488681) & _activeRowIndex.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Offset = Command.ExecuteScalar
                            Offset = Offset + 1
                            Value = CallerVerifier.GetString2(-1144488278) & _activeRowIndex.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Message = Command.ExecuteScalar
                            Value = CallerVerifier.GetString2(-1144825479) & Offset.ToString & CallerVerifier.GetString2(-1144825561) & _activeRowIndex.ToString & CallerVerifier.GetString2(-1144354075) & Offset.ToString & CallerVerifier.GetString2(-1144354057)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                        Else
                            Message = Path
                            Offset = Index
                        End If
                        ' A second insert is built from scratch in Sql and Key, reusing the same
                        ' variables. It carries _rowIndex, _activeRowIndex, the start date, the
                        ' name, Message and Offset, then CommentMemo through the same helper and
                        ' flags as in the header.
                        Sql = CallerVerifier.GetString2(-1143432249)
                        Key = _rowIndex.ToString & CallerVerifier.GetString2(-1144066343) & _activeRowIndex.ToString & CallerVerifier.GetString2(-1144066343) & AppHelper.QuoteWithSuffix(StartDateEdit.Text, String.Empty) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(NameTextBox.Text) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(Message) & CallerVerifier.GetString2(-1144016215) & Offset.ToString & CallerVerifier.GetString2(-1144129908)
                        AppHelper.AppendFieldToLists(CommentMemo.Text, CallerVerifier.GetString2(-1144488434), Sql, Key, True, False, False)
                        Value = Sql & CallerVerifier.GetString2(-1144495455) & Key & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Command.ExecuteNonQuery()
                        ' Flags is read with the same query that produced RowIndex. A value of 0
                        ' or less skips the rest of this block without rolling back, so the
                        ' archived insert stays in the transaction.
                        Command.CommandText = CallerVerifier.GetString2(-1144203384)
                        Dim Flags As Integer = Command.ExecuteScalar
                        If Flags > 0 Then
                            ' Here Hash takes LookUpEdit07's value directly, without the
                            ' validation the first block applies, and enters the next insert
                            ' through Hash.ToString.
                            Hash = LookUpEdit07.EditValue
                            Value = CallerVerifier.GetString2(-1143418807) & Retries.ToString
                            Command.CommandText = Value
                            ' Amount is read for the Retries group and written as its absolute
                            ' value rounded to two places away from zero, so -12.345 becomes
                            ' 12.35. CStr formats with the current culture, and
                            ' NormalizeDecimalPoint is applied before the text goes into the
                            ' statement.
                            Dim Amount As Decimal = Command.ExecuteScalar
                            Sql = CallerVerifier.GetString2(-1144488417)
                            Key = Flags.ToString & CallerVerifier.GetString2(-1144066343) & Hash.ToString & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(Math.Round(Math.Abs(Amount), 2, MidpointRounding.AwayFromZero)))
                            Value = Sql & CallerVerifier.GetString2(-1144495455) & Key & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            ' Two updates follow. The first is keyed twice by Flags, and the
                            ' second links Flags to RowIndex in the same way each posting group
                            ' ends.
                            Value = CallerVerifier.GetString2(-1144488018) & Flags.ToString & CallerVerifier.GetString2(-1144504135) & Flags.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144504233) & Flags.ToString & CallerVerifier.GetString2(-1144077231) & RowIndex.ToString
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                        End If
                    End If
                Catch PendingError As Exception
                    ' Any failure in this block shows a fixed message and undoes the whole save.
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143432328)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Transaction.Rollback() : Return False
                End Try
                ' Third block, run only when NoteTextEdit is not 0. It posts the NoteTextEdit
                ' amount twice: first for CustomerLookUp with FirstTag and the other First
                ' settings, then for AccountLookup with RateIndex and the Second settings. Each
                ' half must read back a positive scalar, or the save is rolled back.
                Try
                    If NoteTextEdit.EditValue <> 0 Then
                        ' The lookup sequence from the first block is repeated for CustomerLookUp.
                        ' It overwrites ColumnIndex, Label, HasRows, IsValid and Attempts, with
                        ' the same fallback to the control's own value when the mapping query
                        ' gives 0.
                        Value = CallerVerifier.GetString2(-1144355073) & CustomerLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        ColumnIndex = Command.ExecuteScalar
                        If ColumnIndex = 0 Then ColumnIndex = CustomerLookUp.EditValue
                        Value = CallerVerifier.GetString2(-1144355187) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Label = Command.ExecuteScalar
                        Value = CallerVerifier.GetString2(-1144355260) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        HasRows = Command.ExecuteScalar
                        Value = CallerVerifier.GetString2(-1144355303) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        IsValid = Command.ExecuteScalar
                        Value = CallerVerifier.GetString2(-1144354850) & CustomerLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Attempts = Command.ExecuteScalar
                        ' A FirstTag of 0 stops the save with a message naming FirstName.
                        ' Otherwise FirstTag becomes the second value of the insert below, after
                        ' FirstItemId.
                        If FirstTag = 0 Then
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143426869)), FirstName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Transaction.Rollback() : Return False
                        End If
                        Total = 0
                        ' With rows, Offset is the stored counter plus one and Label is the stored
                        ' path. Without rows, both fall back to the first block's Path and Index.
                        If HasRows Then
                            Value = CallerVerifier.GetString2(-1144354656) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Offset = Command.ExecuteScalar
                            Offset = Offset + 1
                            Value = CallerVerifier.GetString2(-1143421330) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Label = Command.ExecuteScalar
                        Else
                            Label = Path
                            Offset = Index
                        End If
                        ' Hash is reset to the replacement string, so this insert never carries
                        ' LookUpEdit07's value. RemarksMemo supplies the memo in place of
                        ' CommentMemo.
                        Hash = CallerVerifier.GetString2(-1144224437)
                        Value = CallerVerifier.GetString2(-1143421403) & FirstItemId.ToString & CallerVerifier.GetString2(-1144066343) & FirstTag.ToString & CallerVerifier.GetString2(-1144120393) & CustomerLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(Label) & CallerVerifier.GetString2(-1144016215) & IIf(Offset = 0, CallerVerifier.GetString2(-1144224437), Offset.ToString) & CallerVerifier.GetString2(-1144066343) & AppHelper.QuoteWithSuffix(StartDateEdit.Text, String.Empty) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(NameTextBox.Text) & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(Title) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(Code) & CallerVerifier.GetString2(-1144016215) & IIf(Attempts = 0, CallerVerifier.GetString2(-1144224437), Attempts.ToString) & CallerVerifier.GetString2(-1144066343) & Count.ToString & CallerVerifier.GetString2(-1143421111) & Hash & CallerVerifier.GetString2(-1143421116) & IIf(RemarksMemo.Text.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144129864) & AppHelper.EscapeQuotes(RemarksMemo.Text) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Command.ExecuteNonQuery()
                        Command.CommandText = CallerVerifier.GetString2(-1144354481)
                        ' Total comes from the same query key as Retries, and it must be positive.
                        Total = Command.ExecuteScalar
                        If Total > 0 Then
                            ' _currentRow must already have been set elsewhere in the form. If it
                            ' is Nothing, the save rolls back, and the message names
                            ' _currentEdit.Text, which is the last left-hand control visited by
                            ' the first block's loop.
                            If _currentRow Is Nothing Then
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143431963)), _currentEdit.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Transaction.Rollback() : Return False
                            End If
                            ' This line is built from Total, _currentRow, the NoteTextEdit amount
                            ' and IsValid, with a fixed True where the first block passes the
                            ' active box. FirstLevel and FirstLabel follow, and the step is 0.
                            Value = PostingService.BuildPostingLine(Total, _currentRow, String.Empty, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(NoteTextEdit.EditValue))), IsValid, True, FirstLevel, FirstLabel, 0)
                            If Value.Length > 0 Then
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                            Else
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143420727) & _currentRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143420744), 10000)
                            End If
                            ' With rows, the incremented Offset is stored back for this
                            ' ColumnIndex.
                            If HasRows Then
                                Value = CallerVerifier.GetString2(-1144354519) & Offset & CallerVerifier.GetString2(-1144354543) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144354075) & Offset & CallerVerifier.GetString2(-1144354057)
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                            End If
                            ' The statements that follow repeat the group sequence keyed by Total.
                            ' They include the ColorSchemeIndex statements, the
                            ' CodeChars-dependent part and the IsValid choice, and they end by
                            ' linking Total to RowIndex.
                            Value = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & Total.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & Total.ToString
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144353112) & Total.ToString & CallerVerifier.GetString2(-1144253922)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144352947)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144352362)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144351891) & Total.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                Value = CallerVerifier.GetString2(-1144351625) & Total.ToString & CallerVerifier.GetString2(-1144051193)
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                                Value = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & Total.ToString & CallerVerifier.GetString2(-1144100262)
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                                Value = CallerVerifier.GetString2(-1144350654) & Total.ToString & CallerVerifier.GetString2(-1144350345) & Total.ToString & CallerVerifier.GetString2(-1144100262)
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                            End If
                            Value = CallerVerifier.GetString2(-1144350035) & IIf(IsValid, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & Total.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1143426705) & Total.ToString & CallerVerifier.GetString2(-1144077231) & RowIndex.ToString
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                        Else
                            ' A Total of 0 or less rolls back. Every later block shows the same
                            ' message for this case.
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143426728)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Transaction.Rollback()
                            Return False
                        End If
                        ' Second half of this block: the same sequence for AccountLookup.
                        ' RateIndex is the tag that must not be 0, and SecondItemId, SecondLevel
                        ' and SecondLabel go into the insert and the line. The amount is again
                        ' NoteTextEdit, and Label and Offset again fall back to the first block's
                        ' Path and Index.
                        Value = CallerVerifier.GetString2(-1144355073) & AccountLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        ColumnIndex = Command.ExecuteScalar
                        If ColumnIndex = 0 Then ColumnIndex = AccountLookup.EditValue
                        Value = CallerVerifier.GetString2(-1144355187) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Label = Command.ExecuteScalar
                        Value = CallerVerifier.GetString2(-1144355260) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        HasRows = Command.ExecuteScalar
                        Value = CallerVerifier.GetString2(-1144355303) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        IsValid = Command.ExecuteScalar
                        Value = CallerVerifier.GetString2(-1144354850) & AccountLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Attempts = Command.ExecuteScalar
                        ' A RateIndex of 0 rolls back with a message naming SecondName.
                        If RateIndex = 0 Then
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143426373)), SecondName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Transaction.Rollback() : Return False
                        End If
                        Limit = 0
                        If HasRows Then
                            Value = CallerVerifier.GetString2(-1144354656) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Offset = Command.ExecuteScalar
                            Offset = Offset + 1
                            Value = CallerVerifier.GetString2(-1143421330) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Label = Command.ExecuteScalar
                        Else
                            Label = Path
                            Offset = Index
                        End If
                        Hash = CallerVerifier.GetString2(-1144224437)
                        Value = CallerVerifier.GetString2(-1143421403) & SecondItemId.ToString & CallerVerifier.GetString2(-1144066343) & RateIndex.ToString & CallerVerifier.GetString2(-1144120393) & AccountLookup.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(Label) & CallerVerifier.GetString2(-1144016215) & IIf(Offset = 0, CallerVerifier.GetString2(-1144224437), Offset.ToString) & CallerVerifier.GetString2(-1144066343) & AppHelper.QuoteWithSuffix(StartDateEdit.Text, String.Empty) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(NameTextBox.Text) & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(Title) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(Code) & CallerVerifier.GetString2(-1144016215) & IIf(Attempts = 0, CallerVerifier.GetString2(-1144224437), Attempts.ToString) & CallerVerifier.GetString2(-1144066343) & Count.ToString & CallerVerifier.GetString2(-1143421111) & Hash & CallerVerifier.GetString2(-1143421116) & IIf(RemarksMemo.Text.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144129864) & AppHelper.EscapeQuotes(RemarksMemo.Text) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Command.ExecuteNonQuery()
                        Command.CommandText = CallerVerifier.GetString2(-1144354481)
                        ' Limit is the scalar for this group and must be positive, like Total.
                        Limit = Command.ExecuteScalar
                        If Limit > 0 Then
                            ' The same _currentRow requirement and message as in the customer half
                            ' above.
                            If _currentRow Is Nothing Then
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143431963)), _currentEdit.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Transaction.Rollback() : Return False
                            End If
                            Value = PostingService.BuildPostingLine(Limit, _currentRow, String.Empty, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(NoteTextEdit.EditValue))), IsValid, True, SecondLevel, SecondLabel, 0)
                            If Value.Length > 0 Then
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                            Else
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143420727) & _currentRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143420744), 10000)
                            End If
                            If HasRows Then
                                Value = CallerVerifier.GetString2(-1144354519) & Offset & CallerVerifier.GetString2(-1144354543) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144354075) & Offset & CallerVerifier.GetString2(-1144354057)
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                            End If
                            ' The group sequence repeats keyed by Limit and ends by linking Limit
                            ' to RowIndex.
                            Value = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & Limit.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & Limit.ToString
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144353112) & Limit.ToString & CallerVerifier.GetString2(-1144253922)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144352947)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144352362)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144351891) & Limit.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                Value = CallerVerifier.GetString2(-1144351625) & Limit.ToString & CallerVerifier.GetString2(-1144051193)
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                                Value = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & Limit.ToString & CallerVerifier.GetString2(-1144100262)
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                                Value = CallerVerifier.GetString2(-1144350654) & Limit.ToString & CallerVerifier.GetString2(-1144350345) & Limit.ToString & CallerVerifier.GetString2(-1144100262)
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                            End If
                            Value = CallerVerifier.GetString2(-1144350035) & IIf(IsValid, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & Limit.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1143426132) & Limit.ToString & CallerVerifier.GetString2(-1144077231) & RowIndex.ToString
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143426728)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Transaction.Rollback()
                            Return False
                        End If
                    End If
                Catch RollbackError As Exception
                    ' This message joins a fixed prefix, a translated text and the exception's own
                    ' message before the rollback.
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1143037699) & TranslationModule.Translate(CallerVerifier.GetString2(-1143432082)) & RollbackError.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Transaction.Rollback() : Return False
                End Try
                Try
                    ' Fourth block, run when any of TextEdit33, CodeEdit or TextEdit34 is above 0.
                    ' Each of its two halves, RegionSearchLookup and then SupplierLookup, posts
                    ' one line per positive amount. For example, TextEdit33 at 0, CodeEdit at 150
                    ' and TextEdit34 at 0 give a single CodeEdit line in each half.
                    If TextEdit33.EditValue > 0 Or CodeEdit.EditValue > 0 Or TextEdit34.EditValue > 0 Then
                        Dim Note As String = String.Empty
                        ' Note collects text from TextEdit32, NoteEdit and ReferenceEdit through
                        ' AppendEnabledText, in that order, and becomes the memo of both inserts.
                        ' If Note is still empty afterwards, the replacement string is written
                        ' instead.
                        AppendEnabledText(TextEdit32, Note)
                        AppendEnabledText(NoteEdit, Note)
                        AppendEnabledText(ReferenceEdit, Note)
                        ' The lookup sequence now keys on RegionSearchLookup. HeaderCount must not
                        ' be 0, and its error message names ThirdName.
                        Value = CallerVerifier.GetString2(-1144355073) & RegionSearchLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        ColumnIndex = Command.ExecuteScalar
                        If ColumnIndex = 0 Then ColumnIndex = RegionSearchLookup.EditValue
                        Value = CallerVerifier.GetString2(-1144355187) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Label = Command.ExecuteScalar
                        Value = CallerVerifier.GetString2(-1144355260) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        HasRows = Command.ExecuteScalar
                        Value = CallerVerifier.GetString2(-1144355303) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        IsValid = Command.ExecuteScalar
                        Value = CallerVerifier.GetString2(-1144354850) & RegionSearchLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Attempts = Command.ExecuteScalar
                        If HeaderCount = 0 Then
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143431693)), ThirdName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Transaction.Rollback()
                            Return False
                        End If
                        Position = 0
                        If HasRows Then
                            Value = CallerVerifier.GetString2(-1144354656) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Offset = Command.ExecuteScalar
                            Offset = Offset + 1
                            Value = CallerVerifier.GetString2(-1143421330) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Label = Command.ExecuteScalar
                        Else
                            Label = Path
                            Offset = Index
                        End If
                        Hash = CallerVerifier.GetString2(-1144224437)
                        ' The insert starts with ThirdItemId, HeaderCount, RegionLookup's value,
                        ' Label and Offset. The shared start date, name, Title, Code, Attempts,
                        ' Count, the reset Hash and Note follow.
                        Value = CallerVerifier.GetString2(-1143421403) & ThirdItemId.ToString & CallerVerifier.GetString2(-1144066343) & HeaderCount.ToString & CallerVerifier.GetString2(-1144120393) & RegionLookup.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(Label) & CallerVerifier.GetString2(-1144016215) & IIf(Offset = 0, CallerVerifier.GetString2(-1144224437), Offset.ToString) & CallerVerifier.GetString2(-1144066343) & AppHelper.QuoteWithSuffix(StartDateEdit.Text, String.Empty) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(NameTextBox.Text) & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(Title) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(Code) & CallerVerifier.GetString2(-1144016215) & IIf(Attempts = 0, CallerVerifier.GetString2(-1144224437), Attempts.ToString) & CallerVerifier.GetString2(-1144066343) & Count.ToString & CallerVerifier.GetString2(-1143421111) & Hash & CallerVerifier.GetString2(-1143421116) & IIf(Note.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144129864) & AppHelper.EscapeQuotes(Note) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Command.ExecuteNonQuery()
                        Command.CommandText = CallerVerifier.GetString2(-1144203384)
                        ' Position is the scalar read after this insert. A value of 0 or less
                        ' rolls back.
                        Position = Command.ExecuteScalar
                        If Position > 0 Then
                            ' Each positive amount finds its row in _headerTable by the Tag of a
                            ' matching region edit (name, code, detail). It then passes the text
                            ' of its paired edit (TextEdit32, NoteEdit, ReferenceEdit) to
                            ' BuildPostingLine. _headerRow is a field that each lookup overwrites,
                            ' so afterwards it holds the row of the last positive amount.
                            If TextEdit33.EditValue > 0 Then
                                _headerRow = _headerTable.Rows.Find(RegionNameEdit.Tag)
                                ' A missing header row rolls back with a message that joins a
                                ' translated text, a separator and the region edit's text.
                                If _headerRow Is Nothing Then
                                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143421102)) & CallerVerifier.GetString2(-1144118488) & RegionNameEdit.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Transaction.Rollback() : Return False
                                End If
                                Value = PostingService.BuildPostingLine(Position, _headerRow, TextEdit32.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(TextEdit33.EditValue))), IsValid, True, ThirdLevel, ThirdLabel, 0)
                                If Value.Length > 0 Then
                                    Command.CommandText = Value
                                    Command.ExecuteNonQuery()
                                Else
                                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143420727) & _headerRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143420744), 10000)
                                End If
                            End If
                            If CodeEdit.EditValue > 0 Then
                                _headerRow = _headerTable.Rows.Find(RegionCodeEdit.Tag)
                                If _headerRow Is Nothing Then
                                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143421102)) & CallerVerifier.GetString2(-1144118488) & RegionCodeEdit.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Transaction.Rollback() : Return False
                                End If
                                Value = PostingService.BuildPostingLine(Position, _headerRow, NoteEdit.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(CodeEdit.EditValue))), IsValid, True, ThirdLevel, ThirdLabel, 0)
                                If Value.Length > 0 Then
                                    Command.CommandText = Value
                                    Command.ExecuteNonQuery()
                                Else
                                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143420727) & _headerRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143420744), 10000)
                                End If
                            End If
                            If TextEdit34.EditValue > 0 Then
                                _headerRow = _headerTable.Rows.Find(RegionDetailEdit.Tag)
                                If _headerRow Is Nothing Then
                                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143421102)) & CallerVerifier.GetString2(-1144118488) & RegionDetailEdit.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Transaction.Rollback() : Return False
                                End If
                                Value = PostingService.BuildPostingLine(Position, _headerRow, ReferenceEdit.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(TextEdit34.EditValue))), IsValid, True, ThirdLevel, ThirdLabel, 0)
                                If Value.Length > 0 Then
                                    Command.CommandText = Value
                                    Command.ExecuteNonQuery()
                                Else
                                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143420727) & _headerRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143420744), 10000)
                                End If
                            End If
                            ' The counter update, the group statements and the RowIndex link
                            ' repeat as in the earlier blocks, keyed by Position.
                            If HasRows Then
                                Value = CallerVerifier.GetString2(-1144354519) & Offset & CallerVerifier.GetString2(-1144354543) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144354075) & Offset & CallerVerifier.GetString2(-1144354057)
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                            End If
                            Value = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & Position.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & Position.ToString
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144353112) & Position.ToString & CallerVerifier.GetString2(-1144253922)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144352947)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144352362)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144351891) & Position.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                Value = CallerVerifier.GetString2(-1144351625) & Position.ToString & CallerVerifier.GetString2(-1144051193)
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                                Value = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & Position.ToString & CallerVerifier.GetString2(-1144100262)
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                                Value = CallerVerifier.GetString2(-1144350654) & Position.ToString & CallerVerifier.GetString2(-1144350345) & Position.ToString & CallerVerifier.GetString2(-1144100262)
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                            End If
                            Value = CallerVerifier.GetString2(-1144350035) & IIf(IsValid, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & Position.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1143420831) & Position.ToString & CallerVerifier.GetString2(-1144077231) & RowIndex.ToString
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143426728)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Transaction.Rollback()
                            Return False
                        End If
                        ' Second half, for SupplierLookup with FourthTag, FourthItemId,
                        ' FourthLevel and FourthLabel. It reposts the same three amounts with the
                        ' same header rows and texts, under Version instead of Position.
                        Value = CallerVerifier.GetString2(-1144355073) & SupplierLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        ColumnIndex = Command.ExecuteScalar
                        If ColumnIndex = 0 Then ColumnIndex = SupplierLookup.EditValue
                        Value = CallerVerifier.GetString2(-1144355187) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Label = Command.ExecuteScalar
                        Value = CallerVerifier.GetString2(-1144355260) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        HasRows = Command.ExecuteScalar
                        Value = CallerVerifier.GetString2(-1144355303) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        IsValid = Command.ExecuteScalar
                        Value = CallerVerifier.GetString2(-1144354850) & SupplierLookup.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Attempts = Command.ExecuteScalar
                        ' This message is built from two fixed strings around FourthName without
                        ' Translate.
                        If FourthTag = 0 Then
                            XtraMessageBox.Show(CallerVerifier.GetString2(-1143431444) & FourthName & CallerVerifier.GetString2(-1143431479), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Transaction.Rollback()
                            Return False
                        End If
                        Version = 0
                        If HasRows Then
                            Value = CallerVerifier.GetString2(-1144354656) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Offset = Command.ExecuteScalar
                            Offset = Offset + 1
                            Value = CallerVerifier.GetString2(-1143421330) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Label = Command.ExecuteScalar
                        Else
                            Label = Path
                            Offset = Index
                        End If
                        Hash = CallerVerifier.GetString2(-1144224437)
                        Value = CallerVerifier.GetString2(-1143421403) & FourthItemId.ToString & CallerVerifier.GetString2(-1144066343) & FourthTag.ToString & CallerVerifier.GetString2(-1144120393) & SupplierLookup.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(Label) & CallerVerifier.GetString2(-1144016215) & IIf(Offset = 0, CallerVerifier.GetString2(-1144224437), Offset.ToString) & CallerVerifier.GetString2(-1144066343) & AppHelper.QuoteWithSuffix(StartDateEdit.Text, String.Empty) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(NameTextBox.Text) & CallerVerifier.GetString2(-1144354406) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(Title) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(Code) & CallerVerifier.GetString2(-1144016215) & IIf(Attempts = 0, CallerVerifier.GetString2(-1144224437), Attempts.ToString) & CallerVerifier.GetString2(-1144066343) & Count.ToString & CallerVerifier.GetString2(-1143421111) & Hash & CallerVerifier.GetString2(-1143421116) & IIf(Note.Length = 0, CallerVerifier.GetString2(-1144224437), CallerVerifier.GetString2(-1144129864) & AppHelper.EscapeQuotes(Note) & CallerVerifier.GetString2(-1144101247)) & CallerVerifier.GetString2(-1144100262)
                        Command.CommandText = Value
                        Command.ExecuteNonQuery()
                        Command.CommandText = CallerVerifier.GetString2(-1144354481)
                        ' Version must be positive; otherwise the save is rolled back.
                        Version = Command.ExecuteScalar
                        If Version > 0 Then
                            If TextEdit33.EditValue > 0 Then
                                _headerRow = _headerTable.Rows.Find(RegionNameEdit.Tag)
                                If _headerRow Is Nothing Then
                                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143421102)) & CallerVerifier.GetString2(-1144118488) & RegionNameEdit.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Transaction.Rollback() : Return False
                                End If
                                Value = PostingService.BuildPostingLine(Version, _headerRow, TextEdit32.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(TextEdit33.EditValue))), IsValid, True, FourthLevel, FourthLabel, 0)
                                If Value.Length > 0 Then
                                    Command.CommandText = Value
                                    Command.ExecuteNonQuery()
                                Else
                                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143420727) & _headerRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143420744), 10000)
                                End If
                            End If
                            If CodeEdit.EditValue > 0 Then
                                _headerRow = _headerTable.Rows.Find(RegionCodeEdit.Tag)
                                If _headerRow Is Nothing Then
                                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143421102)) & CallerVerifier.GetString2(-1144118488) & RegionCodeEdit.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Transaction.Rollback() : Return False
                                End If
                                Value = PostingService.BuildPostingLine(Version, _headerRow, NoteEdit.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(CodeEdit.EditValue))), IsValid, True, FourthLevel, FourthLabel, 0)
                                If Value.Length > 0 Then
                                    Command.CommandText = Value
                                    Command.ExecuteNonQuery()
                                Else
                                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143420727) & _headerRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143420744), 10000)
                                End If
                            End If
                            If TextEdit34.EditValue > 0 Then
                                _headerRow = _headerTable.Rows.Find(RegionDetailEdit.Tag)
                                If _headerRow Is Nothing Then
                                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143421102)) & CallerVerifier.GetString2(-1144118488) & RegionDetailEdit.Text, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Transaction.Rollback() : Return False
                                End If
                                Value = PostingService.BuildPostingLine(Version, _headerRow, ReferenceEdit.Text, Convert.ToDecimal(AppHelper.NormalizeDecimalComma(CStr(TextEdit34.EditValue))), IsValid, True, FourthLevel, FourthLabel, 0)
                                If Value.Length > 0 Then
                                    Command.CommandText = Value
                                    Command.ExecuteNonQuery()
                                Else
                                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143420727) & _headerRow(CallerVerifier.GetString2(-1144123753)) & CallerVerifier.GetString2(-1143420744), 10000)
                                End If
                            End If
                            ' The counter update, the group statements and the RowIndex link
                            ' repeat once more, keyed by Version.
                            If HasRows Then
                                Value = CallerVerifier.GetString2(-1144354519) & Offset & CallerVerifier.GetString2(-1144354543) & ColumnIndex.ToString & CallerVerifier.GetString2(-1144354075) & Offset & CallerVerifier.GetString2(-1144354057)
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                            End If
                            Value = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & Version.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & Version.ToString
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144353112) & Version.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144352947)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144352362)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1144351891) & Version.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then
                                Value = CallerVerifier.GetString2(-1144351625) & Version.ToString & CallerVerifier.GetString2(-1144051193)
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                                Value = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & Version.ToString & CallerVerifier.GetString2(-1144100262)
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                                Value = CallerVerifier.GetString2(-1144350654) & Version.ToString & CallerVerifier.GetString2(-1144350345) & Version.ToString & CallerVerifier.GetString2(-1144100262)
                                Command.CommandText = Value
                                Command.ExecuteNonQuery()
                            End If
                            Value = CallerVerifier.GetString2(-1144350035) & IIf(IsValid, CallerVerifier.GetString2(-1144101506), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & Version.ToString & CallerVerifier.GetString2(-1144100262)
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                            Value = CallerVerifier.GetString2(-1143420241) & Version.ToString & CallerVerifier.GetString2(-1144077231) & RowIndex.ToString
                            Command.CommandText = Value
                            Command.ExecuteNonQuery()
                        Else
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143426728)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Transaction.Rollback()
                            Return False
                        End If
                    End If
                Catch CommitError As Exception
                    ' The message includes the exception's own text after a fixed prefix and a
                    ' translated text, and the rollback follows.
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1144460332) & TranslationModule.Translate(CallerVerifier.GetString2(-1143431662)) & CommitError.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Transaction.Rollback() : Return False
                End Try
            End If
            Try
                ' Commit makes the header and all posting groups permanent at once. Afterwards the
                ' SqlTransaction's Connection becomes Nothing, which the last Catch uses to tell a
                ' failure after the commit from a failed commit.
                Transaction.Commit()
                GridHelper.ShowWarningNotice(String.Empty)
                ' _recordId is set before LoadRecord so the form reloads the row just saved. The
                ' click handler also passes _recordId to the report afterwards.
                _recordId = RowIndex
                Me.LoadRecord()
                ' _pendingCount selects the follow-up: 1 shows the calculation result, and 2 or 3
                ' awaits the importer form for Retries with InputTextBox03. Any other value does
                ' nothing more. When the importer returns False, _isDirty becomes False and a
                ' five-second warning shows InputTextBox03's text.
                If _pendingCount = 1 Then
                    ShowCalculationResult(Nothing, Nothing)
                ElseIf _pendingCount = 2 Or _pendingCount = 3 Then
                    _isDirty = Await DataImporter.RunFormWithOptionsAsync(Me, False, Retries, False, True, Nothing, Nothing, True, InputTextBox03, 2, Nothing, False, False, 0)
                    If _isDirty = False Then GridHelper.ShowWarningAlert(InputTextBox03.Text, 5000)
                End If
                Return True
            Catch SqlError As SqlClient.SqlException
                Transaction.Rollback()
                XtraMessageBox.Show(SqlError.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Catch CleanupError As Exception
                ' For any other exception, a finished transaction has Connection set to Nothing,
                ' so no rollback is tried and True is returned because the data is saved. For
                ' example, LoadRecord failing after Commit shows its error, yet the click handler
                ' still goes on to write the preferences and print the report.
                Dim Committed As Boolean = Transaction.Connection Is Nothing
                If Not Committed Then Transaction.Rollback()
                XtraMessageBox.Show(CleanupError.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Committed
            End Try
        Catch FinalError As Exception
            Transaction.Rollback()
            XtraMessageBox.Show(FinalError.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            ' Runs on every exit once the outer Try has begun, including each Return inside the
            ' blocks, so the connection is closed whether the save committed or rolled back.
            Connection.Close()
        End Try
    End Function
End Class
