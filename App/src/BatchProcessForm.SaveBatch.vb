' Posts a batch of documents when the save button is clicked, inside one database transaction:
' each row of the documents table becomes a header with its item lines and supplier lines, after
' the client it belongs to is found or created. Every reference table is loaded before the
' transaction opens, so a failed load ends the save with nothing written. DataAccess.IsDirty picks
' one of two parallel paths, SqlClient over DataAccess.ConnectionString or OleDb over
' DataAccess2.ConnectionString; both follow the same control flow but send their own SQL text.
' Each new header id goes into _selectedIds, and after the commit the ids are joined into
' _savedIdsText and CancelBatchButton shows their count. Most failed lookups and inserts inside
' the loop roll the transaction back and leave the method.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Class BatchProcessForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Checks the inputs, asks for confirmation, loads every reference table, then walks
    ''' documentsTable inside one transaction. Some state carries from one document to the next:
    ''' docNumber grows by one for each client created while LoggingCheck is checked, seriesNumber
    ''' is read again for each document and so reflects the write made for the previous one, and
    ''' _selectedIds collects each header id. Columns of docRow, itemRow and supplierRow are read by
    ''' name throughout, so every loaded table must carry the columns these calls name.
    ''' </summary>
    Private Sub SaveBatchClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The start date is checked before anything else. When it is not a date, nothing has been
        ' cleared yet, so the previous _savedIdsText and the state of CancelBatchButton stay as
        ' they were.
        If Not IsDate(StartDateEdit.EditValue) Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144251103)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' PrimaryChoice must hold a value from its bound list, because its EditValue is
        ' concatenated into several queries below and is converted with CInt when the form-id
        ' query returns nothing.
        If Not GridHelper.ValidateLookUpEdit(PrimaryChoice, String.Empty, False, False) Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144281064)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Stops with an error icon while RemoteSync reports itself disabled;
        ' RemoteSync.LoadRecords and RemoteSync.LoadAuxRecords are needed further down to load the
        ' remote clients and lines.
        If RemoteSync.IsDisabled Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143169676)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' From here the previous batch result is dropped: the id list and its joined text are
        ' emptied and the cancel button is hidden, even if the user answers No to the prompt that
        ' follows.
        _selectedIds.Clear()
        _savedIdsText = String.Empty
        ' The caption is reset to its bare translated text; after a successful commit the count of
        ' saved headers is appended to this same translated text.
        CancelBatchButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143170968))
        CancelBatchButton.Visible = False
        ' The prompt shows the number of entries in _filePaths, which FormLoad split from
        ' _filePathsText on commas, so "a,b,c" shows 3. Only Yes continues; No, Cancel or closing
        ' the box ends the method. MessageBoxDefaultButton.Button2 makes No the default button, so
        ' pressing Enter at the prompt does not start the batch.
        If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143169343)), _filePaths.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1143169492)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        ' _connectionString is a form field; it is reused by RemoteSync.LoadRecords,
        ' RemoteSync.LoadAuxRecords and every DatabaseHelper.ExecuteScalarInt location lookup
        ' below. An empty result stops the save before any table is loaded or any transaction is
        ' opened.
        _connectionString = DatabaseHelper.BuildRecordText(0, String.Empty)
        If _connectionString = String.Empty Then
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143155260), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Scratch strings and per-document values shared by both branches. Most are reassigned
        ' before each use, while docNumber, areaValue and secondaryValue keep their last value
        ' across iterations of the document loop.
        Dim valueList, text, text2, lineSql, commandSql, itemName As String
        Dim clientRow As DataRow
        Dim vatRate, unitPrice, priceWithVat, amount As Decimal
        Dim itemId, clientId As Integer
        Dim locationTable As DataTable
        Dim firstLocationId, secondLocationId As Integer
        Dim docNumber, internalId, lineId, headerId, formId, statusCode As Integer
        Dim includeVat, useSeries As Boolean
        Dim seriesName As String
        Dim linesView As DataView
        Dim lineNo, sourceLineId, insertedLineId As Integer
        Dim extraFilter As String

        ' The money values start at 0. extraValue is not reassigned in this method, so every line
        ' is written with 0 in its position; discount is set back to 0 before each line's totals
        ' are computed.
        Dim extraValue As Decimal = 0
        Dim baseValue As Decimal = 0
        Dim discount As Decimal = 0
        Dim netValue As Decimal = 0
        Dim vatValue As Decimal = 0
        Dim totalWithVat As Decimal = 0
        Dim secondaryValue As String = String.Empty
        Dim areaValue As String = String.Empty
        Dim seriesCode, partnerId, docTypeId As Integer
        Dim itemsTable, keyedTable As DataTable
        ' headerCode and headerName are looked up once per batch, outside the loop, so every
        ' header written by this batch carries the same pair.
        Dim headerCode As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355584))
        Dim headerName As String = DataAccess2.GetStringByLookup(CallerVerifier.GetString2(-1144355564))
        ' seriesNumber is recomputed for each document when series numbering is on and set to 0
        ' when it is off, so its starting value here only matters before the first document.
        Dim seriesNumber As Integer = 0
        Dim serviceId As Integer = 0
        Dim itemCode As String = String.Empty
        ' The tables start as Nothing and are assigned in the Try block below; codesTable and
        ' supplierItems are tested for Nothing later, before the supplier lines are written.
        Dim documentsTable As DataTable = Nothing
        Dim supplierItems As DataTable = Nothing
        Dim clientsTable As DataTable = Nothing
        Dim linesTable As DataTable = Nothing
        Dim codesTable As DataTable = Nothing
        Dim codeTable As DataTable = Nothing
        itemsTable = Nothing
        Dim configTable As DataTable = Nothing
        keyedTable = Nothing
        ' firstKey and secondKey hold the pair of values read from a detail row before each
        ' location lookup; for status code 2 they are overwritten with the second row's values
        ' after the first lookup.
        Dim firstKey As Integer = 0
        Dim secondKey As Integer = 0

        ' Every table the loop needs is loaded here, before any connection or transaction is
        ' opened. If any load throws, a timed alert shows a prefix and the exception message for
        ' 10000, and the method ends with nothing written to the database.
        Try
            lineSql = CallerVerifier.GetString2(-1143169025)
            ' codesTable is the table FindRowId searches when a supplier row's code is mapped to
            ' an item id; it is filled with the same second argument as codeTable.
            codesTable = DataAccess2.FillDataTable(lineSql, CallerVerifier.GetString2(-1143173734))
            Dim filterSql As String = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143169118))
            ' The filter text comes from a scalar query; LoadTableByFilter uses it to fill
            ' supplierItems, whose rows become the supplier lines of each document.
            supplierItems = LoadTableByFilter(filterSql)
            ' codeTable is searched by FindCodeRowId in the OleDb branch, which turns a document
            ' value into the service id written on the header.
            codeTable = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1143169171), CallerVerifier.GetString2(-1143173734))
            ' A primary key is set on the client column so clientsTable.Rows.Find can fetch a
            ' remote client by the document's key; DataRowCollection.Find throws when a table has
            ' no primary key. Setting the key throws, and so ends the save here, if the column
            ' holds duplicate or null values.
            clientsTable = RemoteSync.LoadRecords(_connectionString)
            clientsTable.PrimaryKey = New DataColumn() {clientsTable.Columns(CallerVerifier.GetString2(-1143172903))}
            ' linesTable holds the remote lines of every client; its DefaultView is filtered per
            ' document in the loop. Setting its key fails here on duplicate or null key values,
            ' which ends the save before the transaction.
            linesTable = RemoteSync.LoadAuxRecords(_connectionString)
            linesTable.PrimaryKey = New DataColumn() {linesTable.Columns(CallerVerifier.GetString2(-1143169194))}
            ' documentsTable drives the main loop, one header per row; itemsTable and
            ' supplierItems supply the lines, matched to a document by a shared document-key
            ' column.
            documentsTable = LoadFullTable()
            itemsTable = LoadFilteredTable()
            ' No result from LoadLookupTable or LoadCodeTable is stored by this method.
            LoadLookupTable()
            ' configTable gets a primary key on its id column and is passed, with keyedTable, to
            ' GetStatusCode for each line that is archived.
            configTable = LoadConfigTable()
            configTable.PrimaryKey = New DataColumn() {configTable.Columns(CallerVerifier.GetString2(-1143169243))}
            keyedTable = LoadKeyedTable()
            LoadCodeTable()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
            Exit Sub
        End Try

        ' The list is cleared again just before the loop, which fills it, so it holds only the
        ' header ids inserted by this run.
        _selectedIds.Clear()
        ' The progress bar counts documents, not lines: step 1 and a maximum equal to the document
        ' count, so with 40 documents it reaches the end at the 40th PerformStep. PercentView
        ' False shows the position instead of a percentage.
        ProgressBar.Properties.Step = 1
        ProgressBar.Properties.PercentView = False
        ProgressBar.Properties.Maximum = documentsTable.Rows.Count
        ProgressBar.Properties.Minimum = 0
        ProgressBar.EditValue = 0
        ' internalId and extraFilter are set once per batch; extraFilter starts empty and is
        ' passed to every SaveRecordSql or SaveRecordOleDb call for the line values.
        internalId = 0
        extraFilter = String.Empty

        ' DataAccess.IsDirty selects the SqlClient path; otherwise the OleDb path in the Else part
        ' runs. Both follow the same steps with their own command objects and SQL text.
        If DataAccess.IsDirty Then
            ' With LoggingCheck checked, the starting number comes from a query built with
            ' UserEdit's value. Any failure is swallowed and docNumber keeps its default 0, so the
            ' first created client then gets number 1.
            If LoggingCheck.Checked Then
                Try
                    docNumber = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143169228) & UserEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262))
                Catch
                End Try
            End If

            ' One connection and one transaction serve the whole batch; every insert and update
            ' below goes through sqlCmd, including the calls to LookupOrInsertId and
            ' SaveRecordSql, so they commit or roll back together. A new connection starts Closed,
            ' so Open always runs here.
            Dim sqlConn As New SqlConnection(DataAccess.ConnectionString)
            Dim sqlCmd As New SqlCommand
            If sqlConn.State = ConnectionState.Closed Then sqlConn.Open()
            Dim sqlTrans As SqlTransaction
            ' The transaction is begun and then bound to the command; SqlCommand throws on
            ' execution when its connection has a pending local transaction that is not set on the
            ' command.
            sqlTrans = sqlConn.BeginTransaction
            sqlCmd.Connection = sqlConn
            sqlCmd.Transaction = sqlTrans
            ' The form id comes from a query on PrimaryChoice's value. No row gives Nothing, which
            ' CInt turns into 0, and then the PrimaryChoice value itself is used as the form id.
            commandSql = CallerVerifier.GetString2(-1144355073) & PrimaryChoice.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
            sqlCmd.CommandText = commandSql
            formId = CInt(sqlCmd.ExecuteScalar)
            If formId = 0 Then
                formId = CInt(PrimaryChoice.EditValue)
            End If
            ' Series name, series use and the VAT flag are read once per batch for formId, so
            ' every document in the batch follows the same settings. For a query that returns no
            ' row, CStr gives Nothing and CBool gives False.
            commandSql = CallerVerifier.GetString2(-1144355187) & formId.ToString & CallerVerifier.GetString2(-1144100262)
            sqlCmd.CommandText = commandSql
            seriesName = CStr(sqlCmd.ExecuteScalar)
            commandSql = CallerVerifier.GetString2(-1144511328) & formId.ToString & CallerVerifier.GetString2(-1144100262)
            sqlCmd.CommandText = commandSql
            useSeries = CBool(sqlCmd.ExecuteScalar)
            commandSql = CallerVerifier.GetString2(-1144355303) & formId.ToString & CallerVerifier.GetString2(-1144100262)
            sqlCmd.CommandText = commandSql
            includeVat = CBool(sqlCmd.ExecuteScalar)

            ' Each document row is handled fully, client, header, item lines, supplier lines and
            ' follow-up updates, before the next row starts; later documents see the earlier ones'
            ' writes because all statements run in the same transaction.
            For Each docRow As DataRow In documentsTable.Rows
                ' DoEvents lets the form repaint and process input while the batch runs on the UI
                ' thread; the progress bar steps and both it and the title label are repainted for
                ' each document.
                Application.DoEvents()
                ProgressBar.PerformStep()
                ProgressBar.Update()
                TitleLabel.Text = CStr(_currentIndex + 1)
                TitleLabel.Refresh()

                ' Looks up an existing client by the document's client key. CInt of no row gives
                ' 0, which leads to one of the two creation paths below or to the not-found error
                ' after them.
                commandSql = CallerVerifier.GetString2(-1143119680) & docRow(CallerVerifier.GetString2(-1143172903)) & CallerVerifier.GetString2(-1144101318)
                sqlCmd.CommandText = commandSql
                clientId = CInt(sqlCmd.ExecuteScalar)
                ' The first creation path copies the client from the remote clientsTable. It runs
                ' only when the document carries a positive client key, no local client matched
                ' it, and CacheCheck is checked.
                If docRow(CallerVerifier.GetString2(-1143172903)) > 0 And clientId = 0 And CacheCheck.Checked Then
                    ' The end date and the language and region lookups are checked only when a
                    ' client has to be created, because their values are written into the new
                    ' client row.
                    If Not IsDate(EndDateEdit.EditValue) Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119735)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    If Not GridHelper.ValidateLookUpEdit(LanguageChoice, String.Empty, False, False) Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119836)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    If Not GridHelper.ValidateLookUpEdit(RegionChoice, String.Empty, False, False) Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119423)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If

                    ' Find uses the primary key set on clientsTable before the loop. A missing
                    ' remote client rolls back everything written for the earlier documents of the
                    ' batch as well, not just this one.
                    clientRow = clientsTable.Rows.Find(docRow(CallerVerifier.GetString2(-1143172903)))
                    If clientRow Is Nothing Then
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143119514)), docRow(CallerVerifier.GetString2(-1143172615)), docRow(CallerVerifier.GetString2(-1143172689)), docRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        sqlTrans.Rollback()
                        Exit Sub
                    End If

                    ' docNumber advances only for created clients: starting from 41, the first and
                    ' second new clients of the batch get 42 and 43, while documents with existing
                    ' clients leave it unchanged.
                    If LoggingCheck.Checked Then
                        docNumber = docNumber + 1
                    End If
                    ' The number is left-padded with zeros to the width held in UserEdit:
                    ' docNumber 42 with width 6 gives 000042, and a number already wider than the
                    ' width is written unchanged.
                    valueList = CallerVerifier.GetString2(-1144101247) & docNumber.ToString.PadLeft(CInt(UserEdit.EditValue), "0"c) & CallerVerifier.GetString2(-1144016215)
                    text = CStr(clientRow(CallerVerifier.GetString2(-1143172615)))
                    text2 = CStr(clientRow(CallerVerifier.GetString2(-1143172689)))
                    ' Both name parts are upper-cased when VerboseCheck is checked and pass
                    ' through AppHelper.EscapeQuotes before they are joined. IIf evaluates both of
                    ' its arguments, so ToUpper runs even when the box is unchecked.
                    valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(IIf(VerboseCheck.Checked, text.ToUpper, text)) & CallerVerifier.GetString2(-1144118488) & AppHelper.EscapeQuotes(IIf(VerboseCheck.Checked, text2.ToUpper, text2)) & CallerVerifier.GetString2(-1144016215)
                    text = CStr(clientRow(CallerVerifier.GetString2(-1143119175)))
                    ' TruncateWithWarning limits these three client fields to 20, 60 and 15
                    ' characters before they go into the value list.
                    valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                    text = CStr(clientRow(CallerVerifier.GetString2(-1144168698)))
                    valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                    text = CStr(clientRow(CallerVerifier.GetString2(-1143119223)))
                    valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 15, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                    ' Language and region values are added without EscapeQuotes, since both were
                    ' validated against their bound lists above; the end date passes through
                    ' SwapDayMonthFormat before it is added.
                    text = CStr(LanguageChoice.EditValue)
                    valueList &= text & CallerVerifier.GetString2(-1144066343)
                    text = CStr(RegionChoice.EditValue)
                    valueList &= text & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(EndDateEdit.Text) & CallerVerifier.GetString2(-1144016215)
                    ' An area that does not validate is replaced by a fixed fragment; the same
                    ' fragment stands in for the time zone, the secondary choice, a zero series
                    ' number and a zero document type further down.
                    If GridHelper.ValidateLookUpEdit(AreaChoice, String.Empty, False, False) Then
                        areaValue = CStr(AreaChoice.EditValue)
                    Else
                        areaValue = CallerVerifier.GetString2(-1144224437)
                    End If
                    text = areaValue
                    valueList &= text & CallerVerifier.GetString2(-1144066343)
                    ' Server name and port come straight from their edit boxes and are escaped;
                    ' the values FormLoad put there are what gets written unless the user changed
                    ' them.
                    valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(ServerNameEdit.Text) & CallerVerifier.GetString2(-1144016215)
                    ' Only this creation path stores the document's client key in the new client;
                    ' the CompressCheck path below leaves that field out of its value list.
                    valueList += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(CStr(docRow(CallerVerifier.GetString2(-1143172903)))) & CallerVerifier.GetString2(-1144016215)
                    valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(PortEdit.Text) & CallerVerifier.GetString2(-1144016215)
                    ' Locale and theme each add either their value followed by the separator
                    ' fragment or a single fallback fragment; the time zone, last in the list,
                    ' adds no separator after it.
                    If GridHelper.ValidateLookUpEdit(LocaleChoice, String.Empty, False, False) Then
                        valueList &= LocaleChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                    Else
                        valueList &= CallerVerifier.GetString2(-1144185920)
                    End If
                    If GridHelper.ValidateLookUpEdit(ThemeChoice, String.Empty, False, False) Then
                        valueList &= ThemeChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                    Else
                        valueList &= CallerVerifier.GetString2(-1144185920)
                    End If
                    If GridHelper.ValidateLookUpEdit(TimeZoneChoice, String.Empty, False, False) Then
                        valueList &= TimeZoneChoice.EditValue.ToString
                    Else
                        valueList &= CallerVerifier.GetString2(-1144224437)
                    End If

                    ' The finished value list is wrapped in the insert's opening and closing
                    ' fragments and run on sqlCmd, inside the transaction.
                    text = CallerVerifier.GetString2(-1143119225) & valueList & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = text
                    sqlCmd.ExecuteNonQuery()

                    ' The next statement on the same command reads back the id of the row just
                    ' inserted, which becomes clientId for everything below.
                    sqlCmd.CommandText = CallerVerifier.GetString2(-1144354481)
                    clientId = CInt(sqlCmd.ExecuteScalar)

                    ' A positive new client id is needed to copy its lines; otherwise the same
                    ' message as for a missing remote client is shown and the batch rolls back.
                    If clientId > 0 Then
                        ' The DefaultView of linesTable is filtered to this document's client key;
                        ' the filter is replaced for each document rather than added to, so
                        ' earlier documents do not narrow it.
                        linesView = linesTable.DefaultView
                        sourceLineId = 0
                        lineNo = 0
                        linesView.RowFilter = CallerVerifier.GetString2(-1143118892) & docRow(CallerVerifier.GetString2(-1143172903)) & CallerVerifier.GetString2(-1144100262)

                        ' Every remote line of the client is copied, numbered from 1 in view
                        ' order. The line whose key equals the key stored on the client row is
                        ' remembered as sourceLineId; if several match, the last one wins.
                        For Each lineView As DataRowView In linesView
                            lineNo += 1
                            ' The value list starts with the new client id and the line number, so
                            ' the third line copied for a client is written with 3.
                            valueList = clientId.ToString & CallerVerifier.GetString2(-1143118914) & lineNo.ToString & CallerVerifier.GetString2(-1144016215)
                            text = CStr(lineView(CallerVerifier.GetString2(-1143118951)))
                            ' Line text uses the same upper-case option and is cut to 50, 60 and
                            ' 10 characters for its three text fields; the middle one comes from
                            ' the client row, not the line.
                            valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(IIf(VerboseCheck.Checked, text.ToUpper, text), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                            text = CStr(clientRow(CallerVerifier.GetString2(-1143119175)))
                            valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                            text = CStr(lineView(CallerVerifier.GetString2(-1143118999)))
                            valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 10, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                            ' The fourth line value is upper-cased when VerboseCheck is checked
                            ' before it is looked up, so the stored id belongs to the upper-cased
                            ' text.
                            text = CStr(lineView(CallerVerifier.GetString2(-1144074388)))
                            text = CStr(IIf(VerboseCheck.Checked, text.ToUpper, text))
                            ' LookupOrInsertId runs on sqlCmd, so any row it adds joins the
                            ' transaction; SaveRecordSql then receives that id as text, and its
                            ' return value becomes the next field of the line.
                            internalId = CInt(DataAccess.LookupOrInsertId(sqlCmd, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), text, 40))
                            valueList &= SaveRecordSql(sqlCmd, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), text, CallerVerifier.GetString2(-1144117347), CStr(internalId), 40, CallerVerifier.GetString2(-1144234784), extraFilter) & CallerVerifier.GetString2(-1144066343)
                            If GridHelper.ValidateLookUpEdit(ThemeChoice, String.Empty, False, False) Then
                                valueList &= ThemeChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                            Else
                                valueList &= CallerVerifier.GetString2(-1144185920)
                            End If
                            If GridHelper.ValidateLookUpEdit(TimeZoneChoice, String.Empty, False, False) Then
                                valueList &= TimeZoneChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                            Else
                                valueList &= CallerVerifier.GetString2(-1144185920)
                            End If
                            ' A closing fragment ends the line's value list before the insert
                            ' statement wraps it; the new line's id is read back right after.
                            valueList &= CallerVerifier.GetString2(-1144260941)

                            text = CallerVerifier.GetString2(-1143118982) & valueList & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = text
                            sqlCmd.ExecuteNonQuery()
                            sqlCmd.CommandText = CallerVerifier.GetString2(-1144354481)
                            insertedLineId = CInt(sqlCmd.ExecuteScalar)
                            If clientRow(CallerVerifier.GetString2(-1143169194)) = lineView(CallerVerifier.GetString2(-1143169194)) Then
                                sourceLineId = insertedLineId
                            End If
                        Next

                        ' Zero means no copied line matched the client row's key, which is also
                        ' the case when the filter found no lines at all; the whole batch rolls
                        ' back.
                        If sourceLineId = 0 Then
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143118628)), docRow(CallerVerifier.GetString2(-1143172615)), docRow(CallerVerifier.GetString2(-1143172689)), docRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            sqlTrans.Rollback()
                            Exit Sub
                        End If
                        ' The new client is linked to its matching copied line. IIf picks between
                        ' two fragments by DataAccess.IsDirty, the same property that selected
                        ' this branch.
                        text = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & sourceLineId.ToString & CallerVerifier.GetString2(-1143118835) & clientId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = text
                        sqlCmd.ExecuteNonQuery()
                    Else
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143119514)), docRow(CallerVerifier.GetString2(-1143172615)), docRow(CallerVerifier.GetString2(-1143172689)), docRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        sqlTrans.Rollback()
                        Exit Sub
                    End If
                End If

                ' The second creation path looks for a client by the document's own name and code,
                ' with the same upper-case and escaping rules, and builds a new one from docRow
                ' fields when none exists. After the first path clientId is either positive or the
                ' method has exited, so this runs only when that path's conditions were not met.
                If clientId = 0 And CompressCheck.Checked Then
                    text = CStr(docRow(CallerVerifier.GetString2(-1143172615)))
                    text2 = CStr(docRow(CallerVerifier.GetString2(-1143172689)))
                    text = AppHelper.EscapeQuotes(IIf(VerboseCheck.Checked, text.ToUpper, text)) & CallerVerifier.GetString2(-1144118488) & AppHelper.EscapeQuotes(IIf(VerboseCheck.Checked, text2.ToUpper, text2))
                    ' The lookup joins the two escaped name parts the same way the insert does, so
                    ' a client created by an earlier document of this batch is found here and not
                    ' created twice.
                    commandSql = CallerVerifier.GetString2(-1143118825) & text & CallerVerifier.GetString2(-1143118381) & AppHelper.EscapeQuotes(CStr(docRow(CallerVerifier.GetString2(-1144168698)))) & CallerVerifier.GetString2(-1144101318)
                    sqlCmd.CommandText = commandSql
                    clientId = CInt(sqlCmd.ExecuteScalar)
                    ' The checks repeat those of the first path because the new client row again
                    ' takes the end date, language and region.
                    If clientId = 0 Then
                        If Not IsDate(EndDateEdit.EditValue) Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119735)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                        If Not GridHelper.ValidateLookUpEdit(LanguageChoice, String.Empty, False, False) Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119836)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                        If Not GridHelper.ValidateLookUpEdit(RegionChoice, String.Empty, False, False) Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119423)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If

                        If LoggingCheck.Checked Then
                            docNumber = docNumber + 1
                        End If
                        ' The value list repeats the first path's layout and truncation widths,
                        ' reading docRow instead of clientRow and without the client key field.
                        valueList = CallerVerifier.GetString2(-1144101247) & docNumber.ToString.PadLeft(CInt(UserEdit.EditValue), "0"c) & CallerVerifier.GetString2(-1144016215)
                        text = CStr(docRow(CallerVerifier.GetString2(-1143172615)))
                        text2 = CStr(docRow(CallerVerifier.GetString2(-1143172689)))
                        valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(IIf(VerboseCheck.Checked, text.ToUpper, text)) & CallerVerifier.GetString2(-1144118488) & AppHelper.EscapeQuotes(IIf(VerboseCheck.Checked, text2.ToUpper, text2)) & CallerVerifier.GetString2(-1144016215)
                        text = CStr(docRow(CallerVerifier.GetString2(-1143119175)))
                        valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                        text = CStr(docRow(CallerVerifier.GetString2(-1144168698)))
                        valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                        text = CStr(docRow(CallerVerifier.GetString2(-1143119223)))
                        valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 15, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                        text = CStr(LanguageChoice.EditValue)
                        valueList &= text & CallerVerifier.GetString2(-1144066343)
                        text = CStr(RegionChoice.EditValue)
                        valueList &= text & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(EndDateEdit.Text) & CallerVerifier.GetString2(-1144016215)
                        If GridHelper.ValidateLookUpEdit(AreaChoice, String.Empty, False, False) Then
                            areaValue = CStr(AreaChoice.EditValue)
                        Else
                            areaValue = CallerVerifier.GetString2(-1144224437)
                        End If
                        text = areaValue
                        valueList &= text & CallerVerifier.GetString2(-1144066343)
                        valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(ServerNameEdit.Text) & CallerVerifier.GetString2(-1144016215)
                        valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(PortEdit.Text) & CallerVerifier.GetString2(-1144016215)
                        If GridHelper.ValidateLookUpEdit(LocaleChoice, String.Empty, False, False) Then
                            valueList &= LocaleChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                        Else
                            valueList &= CallerVerifier.GetString2(-1144185920)
                        End If
                        If GridHelper.ValidateLookUpEdit(ThemeChoice, String.Empty, False, False) Then
                            valueList &= ThemeChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                        Else
                            valueList &= CallerVerifier.GetString2(-1144185920)
                        End If
                        If GridHelper.ValidateLookUpEdit(TimeZoneChoice, String.Empty, False, False) Then
                            valueList &= TimeZoneChoice.EditValue.ToString
                        Else
                            valueList &= CallerVerifier.GetString2(-1144224437)
                        End If
                        text = CallerVerifier.GetString2(-1143118427) & valueList & CallerVerifier.GetString2(-1144100262)

                        ' Here the insert and the id read are wrapped in a Try; any exception
                        ' shows its message and rolls back the batch.
                        Try
                            sqlCmd.CommandText = text
                            sqlCmd.ExecuteNonQuery()
                            sqlCmd.CommandText = CallerVerifier.GetString2(-1144354481)
                            clientId = CInt(sqlCmd.ExecuteScalar)
                        Catch ex As Exception
                            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            sqlTrans.Rollback()
                            Exit Sub
                        End Try

                        ' Exactly one line is created for this client, from the document row's own
                        ' fields, and it is linked to the client straight away with the id of that
                        ' line.
                        If clientId > 0 Then
                            valueList = clientId.ToString & CallerVerifier.GetString2(-1143118083)
                            text = CStr(docRow(CallerVerifier.GetString2(-1143118114)))
                            valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(IIf(VerboseCheck.Checked, text.ToUpper, text), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                            text = CStr(docRow(CallerVerifier.GetString2(-1143119175)))
                            valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                            text = CStr(docRow(CallerVerifier.GetString2(-1143118170)))
                            valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 10, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                            text = CStr(docRow(CallerVerifier.GetString2(-1143118193)))
                            text = CStr(IIf(VerboseCheck.Checked, text.ToUpper, text))
                            ' The text is resolved to an id on sqlCmd and then handed to
                            ' SaveRecordSql, in the same order as for copied lines.
                            internalId = CInt(DataAccess.LookupOrInsertId(sqlCmd, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), text, 40))
                            valueList &= SaveRecordSql(sqlCmd, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), text, CallerVerifier.GetString2(-1144117347), CStr(internalId), 40, CallerVerifier.GetString2(-1144234784), extraFilter) & CallerVerifier.GetString2(-1144066343)
                            If GridHelper.ValidateLookUpEdit(ThemeChoice, String.Empty, False, False) Then
                                valueList &= ThemeChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                            Else
                                valueList &= CallerVerifier.GetString2(-1144185920)
                            End If
                            If GridHelper.ValidateLookUpEdit(TimeZoneChoice, String.Empty, False, False) Then
                                valueList &= TimeZoneChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                            Else
                                valueList &= CallerVerifier.GetString2(-1144185920)
                            End If
                            valueList &= CallerVerifier.GetString2(-1144260941)

                            text = CallerVerifier.GetString2(-1143118982) & valueList & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = text
                            sqlCmd.ExecuteNonQuery()
                            sqlCmd.CommandText = CallerVerifier.GetString2(-1144354481)
                            insertedLineId = CInt(sqlCmd.ExecuteScalar)
                            text = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & insertedLineId.ToString & CallerVerifier.GetString2(-1143118180) & clientId.ToString & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = text
                            sqlCmd.ExecuteNonQuery()
                        Else
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143119514)), docRow(CallerVerifier.GetString2(-1143172615)), docRow(CallerVerifier.GetString2(-1143172689)), docRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            sqlTrans.Rollback()
                            Exit Sub
                        End If
                    End If
                End If

                ' Reached with 0 when no existing client matched and neither creation path
                ' applied, for example with both CacheCheck and CompressCheck unchecked. The batch
                ' is rolled back.
                If clientId = 0 Then
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143118233)), docRow(CallerVerifier.GetString2(-1143172615)), docRow(CallerVerifier.GetString2(-1143172689)), docRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sqlTrans.Rollback()
                    Exit Sub
                End If

                ' A partner record for the client is required for the header; none rolls back the
                ' batch.
                commandSql = CallerVerifier.GetString2(-1143117872) & clientId.ToString & CallerVerifier.GetString2(-1144100262)
                sqlCmd.CommandText = commandSql
                partnerId = CInt(sqlCmd.ExecuteScalar)
                If partnerId = 0 Then
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117936)), docRow(CallerVerifier.GetString2(-1143172615)), docRow(CallerVerifier.GetString2(-1143172689)), clientId), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sqlTrans.Rollback()
                    Exit Sub
                End If

                ' With series numbering the next number is the stored one plus 1: stored 41 gives
                ' 42 for this header, and the write after the lines stores 42, so the next
                ' document reads 42 and gets 43. Without series the name is blanked, and the 0
                ' becomes the fallback fragment in the header.
                If useSeries Then
                    commandSql = CallerVerifier.GetString2(-1144354656) & formId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandSql
                    seriesNumber = CInt(sqlCmd.ExecuteScalar)
                    seriesNumber = seriesNumber + 1
                Else
                    seriesName = String.Empty
                    seriesNumber = 0
                End If
                ' The document type comes from PrimaryChoice; a 0 is written as the fallback
                ' fragment rather than as 0.
                commandSql = CallerVerifier.GetString2(-1144354850) & PrimaryChoice.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                sqlCmd.CommandText = commandSql
                docTypeId = CInt(sqlCmd.ExecuteScalar)
                ' The secondary choice is validated for each document; an invalid one is written
                ' as the fallback fragment.
                If GridHelper.ValidateLookUpEdit(SecondaryChoice, String.Empty, False, False) Then
                    secondaryValue = CStr(SecondaryChoice.EditValue)
                Else
                    secondaryValue = CallerVerifier.GetString2(-1144224437)
                End If

                ' Header insert: client, partner, PrimaryChoice, series name and number, today's
                ' date through SwapDayMonthFormat, the time of day, the secondary and tertiary
                ' choices, the batch-wide headerCode and headerName, the document type and two
                ' values from docRow. This branch always dates the header today.
                commandSql = CallerVerifier.GetString2(-1143118057) & clientId.ToString & CallerVerifier.GetString2(-1144066343) & partnerId.ToString & CallerVerifier.GetString2(-1144120393) & PrimaryChoice.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(seriesName) & CallerVerifier.GetString2(-1144016215) _
                    & IIf(seriesNumber = 0, CallerVerifier.GetString2(-1144224437), seriesNumber.ToString) & CallerVerifier.GetString2(-1144185606) & AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate()) & CallerVerifier.GetString2(-1144252568) & AppHelper.GetTimeOfDayText() & CallerVerifier.GetString2(-1144354406) & secondaryValue & CallerVerifier.GetString2(-1144066343) & TertiaryChoice.EditValue.ToString & CallerVerifier.GetString2(-1144120393) _
                    & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(headerCode) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(headerName) & CallerVerifier.GetString2(-1144016215) & IIf(docTypeId = 0, CallerVerifier.GetString2(-1144224437), docTypeId.ToString) & CallerVerifier.GetString2(-1144066343) _
                    & docRow(CallerVerifier.GetString2(-1143174185)) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(CStr(docRow(CallerVerifier.GetString2(-1143117738)))) & CallerVerifier.GetString2(-1143165451) & CallerVerifier.GetString2(-1143117792)
                sqlCmd.CommandText = commandSql
                sqlCmd.ExecuteNonQuery()

                ' preluare id document antet
                sqlCmd.CommandText = CallerVerifier.GetString2(-1144354481)
                ' The id read right after the insert on the same command is the header id; every
                ' line and follow-up statement below refers to it.
                headerId = CInt(sqlCmd.ExecuteScalar)

                ' Each header id is added to _selectedIds before its lines, so the list holds one
                ' entry per header inserted in this batch, in insert order.
                If headerId > 0 Then
                    _selectedIds.Add(headerId)
                    ' Item lines are found by scanning all of itemsTable and comparing the
                    ' document-key column with this document's, so every document costs a full
                    ' pass over itemsTable.
                    For Each itemRow As Object In itemsTable.Rows
                        If docRow(CallerVerifier.GetString2(-1143174185)) = itemRow(CallerVerifier.GetString2(-1143174185)) Then
                            itemCode = CStr(itemRow(CallerVerifier.GetString2(-1144249874)))
                            ' The item id is looked up by the escaped item code; a missing item
                            ' rolls back the batch with the code in the message.
                            commandSql = CallerVerifier.GetString2(-1143117800) & AppHelper.EscapeQuotes(CStr(itemRow(CallerVerifier.GetString2(-1144249874)))) & CallerVerifier.GetString2(-1144101318)
                            sqlCmd.CommandText = commandSql
                            itemId = CInt(sqlCmd.ExecuteScalar)
                            If itemId = 0 Then
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117373)), itemRow(CallerVerifier.GetString2(-1144249874))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                sqlTrans.Rollback()
                                Exit Sub
                            End If
                            amount = CDec(itemRow(CallerVerifier.GetString2(-1144234504)))
                            ' The line statement starts with header id and item id, then the
                            ' escaped item name taken from the row.
                            lineSql = CallerVerifier.GetString2(-1143117484) & headerId.ToString & CallerVerifier.GetString2(-1144066343) & itemId
                            itemName = CStr(itemRow(CallerVerifier.GetString2(-1144117929)))
                            lineSql &= CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(itemName) & CallerVerifier.GetString2(-1144101247)
                            ' seriesCode is read for each item; the Try also catches a failed
                            ' conversion such as a null result, so any problem here rolls back the
                            ' batch with the item name in the message.
                            commandSql = CallerVerifier.GetString2(-1143117165) & itemId & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = commandSql
                            Try
                                seriesCode = CInt(sqlCmd.ExecuteScalar)
                                lineSql &= CallerVerifier.GetString2(-1144066343) & seriesCode.ToString
                            Catch
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117217)), itemName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                sqlTrans.Rollback()
                                Exit Sub
                            End Try

                            ' A zero in this column means the row carries no VAT figure of its
                            ' own: the rate comes from the database for MainMenuHelper.EditionName
                            ' and the item, and the net is taken out of the row's VAT-inclusive
                            ' amount. With TaxPrecision 2, amount 121 and rate 21 give net 121 /
                            ' 1.21 = 100.00; quantity 4 gives unit price 25, price with VAT 30.25,
                            ' VAT 21.00 and total 121.00.
                            If itemRow(CallerVerifier.GetString2(-1143173842)) = 0 Then
                                commandSql = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & itemId & CallerVerifier.GetString2(-1144100262)
                                sqlCmd.CommandText = commandSql
                                vatRate = CDec(sqlCmd.ExecuteScalar)
                                lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(vatRate)
                                ' MidpointRounding.AwayFromZero rounds a half away from zero, so
                                ' 2.345 becomes 2.35 at two places, where the default banker's
                                ' rounding would give 2.34.
                                netValue = Math.Round(itemRow(CallerVerifier.GetString2(-1143173806)) / (1 + vatRate / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                baseValue = netValue
                                ' The unit price is not rounded: a base of 100 over quantity 3
                                ' gives 33.3333... at full Decimal precision before
                                ' NormalizeDecimalPoint formats it.
                                amount = baseValue / itemRow(CallerVerifier.GetString2(-1144123356))
                                lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(itemRow(CallerVerifier.GetString2(-1144123356)))
                                unitPrice = amount
                                lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(unitPrice)
                                ' priceWithVat is the unit price plus its VAT, unrounded, so 25 at
                                ' 21% gives 30.25; the totals do not use it and start from
                                ' baseValue instead.
                                priceWithVat = unitPrice + unitPrice * vatRate / 100
                                lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(priceWithVat)
                                discount = 0
                                netValue = Math.Round(baseValue - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                vatValue = Math.Round(netValue * (vatRate / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                totalWithVat = Math.Round(netValue + vatValue, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            Else
                                amount = CDec(itemRow(CallerVerifier.GetString2(-1144234504)))
                                vatRate = Math.Round(itemRow(CallerVerifier.GetString2(-1143173842)) / itemRow(CallerVerifier.GetString2(-1143173806)) * 100, 2, MidpointRounding.AwayFromZero)
                                lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(vatRate)
                                lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(itemRow(CallerVerifier.GetString2(-1144123356)))
                                unitPrice = amount
                                lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(unitPrice)
                                priceWithVat = unitPrice + unitPrice * vatRate / 100
                                lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(priceWithVat)
                                ' In this branch the base is computed from unit price and
                                ' quantity, the reverse of the other branch, where the unit price
                                ' is computed from the base.
                                baseValue = unitPrice * CDec(itemRow(CallerVerifier.GetString2(-1144123356)))
                                discount = 0
                                netValue = Math.Round(baseValue - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                vatValue = Math.Round(netValue * (vatRate / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                totalWithVat = Math.Round(netValue + vatValue, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            End If

                            ' The three totals, the unchanged extraValue and the zero discount
                            ' close the value list, after which the VAT flag follows.
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(baseValue)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(vatValue)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(totalWithVat)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(extraValue)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(discount)
                            ' With includeVat the text of DataAccess.ExportFolderName is written
                            ' for the flag, otherwise a fixed fragment; the same choice is made
                            ' again for the whole header after the lines.
                            lineSql += CallerVerifier.GetString2(-1144209865) & IIf(includeVat, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = lineSql
                            sqlCmd.ExecuteNonQuery()

                            ' With ArchiveCheck checked, the id of the line just inserted is read
                            ' back, and GetStatusCode decides how many detail rows the item needs:
                            ' 1 or 2; any other code adds nothing.
                            If ArchiveCheck.Checked Then
                                sqlCmd.CommandText = CallerVerifier.GetString2(-1144349263)
                                lineId = CInt(sqlCmd.ExecuteScalar)
                                If lineId > 0 Then
                                    ' GetStatusCode gets the item id and the two tables loaded
                                    ' before the loop; it is called only for lines read back with
                                    ' a positive id.
                                    statusCode = GetStatusCode(itemId, configTable, keyedTable)
                                    Select Case statusCode
                                        Case 1
                                            ' Code 1 needs exactly one detail row. A missing table
                                            ' or another row count shows a warning only; the batch
                                            ' goes on and the line stays without its extra row.
                                            locationTable = LoadDetailTable(CInt(itemRow(CallerVerifier.GetString2(-1143173762))))
                                            If locationTable Is Nothing Then
                                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143116820)), itemRow(CallerVerifier.GetString2(-1144117929)), itemCode), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            ElseIf locationTable.Rows.Count <> 1 Then
                                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117041)), itemRow(CallerVerifier.GetString2(-1144117929)), itemCode, locationTable.Rows.Count), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            Else
                                                ' The two keys of the single detail row select a
                                                ' location id; a 0 result shows an untranslated
                                                ' error and the line is kept without the extra row.
                                                firstKey = CInt(locationTable.Rows(0)(CallerVerifier.GetString2(-1143116760)))
                                                secondKey = CInt(locationTable.Rows(0)(CallerVerifier.GetString2(-1143116752)))
                                                lineSql = CallerVerifier.GetString2(-1143116782) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143116300) & firstKey & CallerVerifier.GetString2(-1143116365) & secondKey & CallerVerifier.GetString2(-1144100262)
                                                ' DatabaseHelper.ExecuteScalarInt works on
                                                ' _connectionString rather than on sqlCmd, so these
                                                ' location reads are not part of sqlTrans; 30 is
                                                ' passed as its last argument.
                                                firstLocationId = DatabaseHelper.ExecuteScalarInt(lineSql, _connectionString, 30)
                                                If firstLocationId = 0 Then
                                                    XtraMessageBox.Show(CallerVerifier.GetString2(-1143116396), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                Else
                                                    lineSql = CallerVerifier.GetString2(-1143116189) & lineId & CallerVerifier.GetString2(-1144066343) & firstLocationId & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(itemRow(CallerVerifier.GetString2(-1144123356))) & CallerVerifier.GetString2(-1144100262)
                                                    sqlCmd.CommandText = lineSql
                                                    sqlCmd.ExecuteNonQuery()
                                                End If
                                            End If
                                        ' Code 2 needs exactly two detail rows; a location is
                                        ' looked up for row 0 and then for row 1, and the extra
                                        ' row is written only when both ids are non-zero.
                                        Case 2
                                            locationTable = LoadDetailTable(CInt(itemRow(CallerVerifier.GetString2(-1143173762))))
                                            If locationTable Is Nothing Then
                                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143116229)), itemRow(CallerVerifier.GetString2(-1144117929)), itemCode), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            ElseIf locationTable.Rows.Count <> 2 Then
                                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143115962)), itemRow(CallerVerifier.GetString2(-1144117929)), itemCode, locationTable.Rows.Count), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            Else
                                                firstKey = CInt(locationTable.Rows(0)(CallerVerifier.GetString2(-1143116760)))
                                                secondKey = CInt(locationTable.Rows(0)(CallerVerifier.GetString2(-1143116752)))
                                                lineSql = CallerVerifier.GetString2(-1143116782) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143116300) & firstKey & CallerVerifier.GetString2(-1143116365) & secondKey & CallerVerifier.GetString2(-1144100262)
                                                firstLocationId = DatabaseHelper.ExecuteScalarInt(lineSql, _connectionString, 30)
                                                ' firstKey and secondKey are overwritten with the
                                                ' second row's values only after the first location
                                                ' id is stored, so each lookup uses one row's pair.
                                                firstKey = CInt(locationTable.Rows(1)(CallerVerifier.GetString2(-1143116760)))
                                                secondKey = CInt(locationTable.Rows(1)(CallerVerifier.GetString2(-1143116752)))
                                                lineSql = CallerVerifier.GetString2(-1143116782) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143116300) & firstKey & CallerVerifier.GetString2(-1143116365) & secondKey & CallerVerifier.GetString2(-1144100262)
                                                secondLocationId = DatabaseHelper.ExecuteScalarInt(lineSql, _connectionString, 30)
                                                ' Or evaluates both sides; either id being 0 is
                                                ' enough to skip the insert and show the error.
                                                If firstLocationId = 0 Or secondLocationId = 0 Then
                                                    XtraMessageBox.Show(CallerVerifier.GetString2(-1143116396), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                Else
                                                    lineSql = CallerVerifier.GetString2(-1143115673) & lineId & CallerVerifier.GetString2(-1144066343) & firstLocationId & CallerVerifier.GetString2(-1144066343) & secondLocationId & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(itemRow(CallerVerifier.GetString2(-1144123356))) & CallerVerifier.GetString2(-1144100262)
                                                    sqlCmd.CommandText = lineSql
                                                    sqlCmd.ExecuteNonQuery()
                                                End If
                                            End If
                                    End Select
                                End If
                            End If
                        End If
                    Next

                    ' Supplier lines need codesTable to map their codes. When codesTable is
                    ' Nothing but supplier items exist, an error is shown, the editor form is
                    ' brought up, and the batch is rolled back.
                    If codesTable Is Nothing And supplierItems IsNot Nothing Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143115728)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' ActivateOwnedForm returning False means no matching owned form was
                        ' activated, so a new RecordEditorForm17 is created, owned by this form
                        ' and shown modelessly.
                        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143168393)) Then
                            Dim editorForm As New RecordEditorForm17(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                            Me.AddOwnedForm(editorForm)
                            editorForm.Show()
                        End If
                        sqlTrans.Rollback()
                        Exit Sub
                    End If

                    ' Supplier rows are matched to the document by the same key column as item
                    ' rows; FindRowId maps each row's code to an item id in codesTable, 0 meaning
                    ' not found.
                    For Each supplierRow As Object In supplierItems.Rows
                        If docRow(CallerVerifier.GetString2(-1143174185)) = supplierRow(CallerVerifier.GetString2(-1143174185)) Then
                            itemId = FindRowId(codesTable, CStr(supplierRow(CallerVerifier.GetString2(-1143153839))))
                            If itemId = 0 Then
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143115373)), itemCode, supplierRow(CallerVerifier.GetString2(-1143153839))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                sqlTrans.Rollback()
                                Exit Sub
                            End If
                            lineSql = CallerVerifier.GetString2(-1143117484) & headerId.ToString & CallerVerifier.GetString2(-1144066343) & itemId
                            ' Unlike item lines, the line name comes from the database through a
                            ' path built by DataAccess.BuildQualifiedPath, not from the supplier
                            ' row.
                            commandSql = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143115094) & itemId & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = commandSql
                            itemName = CStr(sqlCmd.ExecuteScalar)
                            lineSql &= CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(itemName) & CallerVerifier.GetString2(-1144101247)
                            commandSql = CallerVerifier.GetString2(-1143117165) & itemId & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = commandSql
                            Try
                                seriesCode = CInt(sqlCmd.ExecuteScalar)
                                lineSql &= CallerVerifier.GetString2(-1144066343) & seriesCode.ToString
                            Catch
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117217)), itemName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                sqlTrans.Rollback()
                                Exit Sub
                            End Try
                            ' The VAT rate is always looked up for supplier lines, and the
                            ' supplier row's amount is treated as VAT-inclusive: 242 at 21% gives
                            ' a net and unit price of 200.00, price with VAT 242, VAT 42.00 and
                            ' total 242.00 with TaxPrecision 2.
                            commandSql = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & itemId & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = commandSql
                            vatRate = CDec(sqlCmd.ExecuteScalar)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(vatRate)
                            netValue = Math.Round(supplierRow(CallerVerifier.GetString2(-1143115110)) / (1 + vatRate / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            baseValue = netValue
                            amount = baseValue
                            ' A fixed fragment fills the place where item lines write the
                            ' quantity, and the unit price equals the whole net value.
                            lineSql &= CallerVerifier.GetString2(-1144129908)
                            unitPrice = amount
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(unitPrice)
                            priceWithVat = unitPrice + unitPrice * vatRate / 100
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(priceWithVat)
                            discount = 0
                            netValue = Math.Round(baseValue - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            vatValue = Math.Round(netValue * (vatRate / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            totalWithVat = Math.Round(netValue + vatValue, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(baseValue)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(vatValue)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(totalWithVat)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(extraValue)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(discount)
                            lineSql += CallerVerifier.GetString2(-1144209865) & IIf(includeVat, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144100262)
                            sqlCmd.CommandText = lineSql
                            sqlCmd.ExecuteNonQuery()
                        End If
                    Next

                    ' Stores the series number used for this header against formId inside the
                    ' transaction, so the read for the next document returns it.
                    If useSeries Then
                        commandSql = CallerVerifier.GetString2(-1144354519) & seriesNumber & CallerVerifier.GetString2(-1144354543) & formId.ToString & CallerVerifier.GetString2(-1144354075) & seriesNumber & CallerVerifier.GetString2(-1144354057)
                        sqlCmd.CommandText = commandSql
                        sqlCmd.ExecuteNonQuery()
                    End If

                    ' These follow-up statements run in fixed order once all lines of the header
                    ' exist; each is keyed by headerId, and several embed
                    ' FormLauncher.ColorSchemeIndex.
                    commandSql = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & _
                        FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353703) & headerId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandSql
                    sqlCmd.ExecuteNonQuery()

                    commandSql = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & headerId.ToString
                    sqlCmd.CommandText = commandSql
                    sqlCmd.ExecuteNonQuery()

                    commandSql = CallerVerifier.GetString2(-1144353112) & headerId.ToString & CallerVerifier.GetString2(-1144253922)
                    sqlCmd.CommandText = commandSql
                    sqlCmd.ExecuteNonQuery()

                    commandSql = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1144276613) & CallerVerifier.GetString2(-1144510311) & CallerVerifier.GetString2(-1144510432) & headerId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandSql
                    sqlCmd.ExecuteNonQuery()

                    commandSql = CallerVerifier.GetString2(-1144509953) & headerId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandSql
                    sqlCmd.ExecuteNonQuery()

                    commandSql = CallerVerifier.GetString2(-1144351891) & headerId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandSql
                    sqlCmd.ExecuteNonQuery()

                    ' The second character of FormLauncher.CodeChars decides whether three extra
                    ' statements run for the header; FormLauncher.CodeChars(0) is what FormLoad
                    ' uses to show or hide ArchiveCheck.
                    If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then
                        commandSql = CallerVerifier.GetString2(-1144351625) & headerId.ToString & CallerVerifier.GetString2(-1144051193)
                        sqlCmd.CommandText = commandSql
                        sqlCmd.ExecuteNonQuery()

                        ' FormLauncher.PendingAmount is written twice, each time through
                        ' NormalizeDecimalPoint after ToString, the same way line amounts are
                        ' formatted.
                        commandSql = CallerVerifier.GetString2(-1144351023) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144351153) & _
                            AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144350867) & headerId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = commandSql
                        sqlCmd.ExecuteNonQuery()

                        commandSql = CallerVerifier.GetString2(-1144350654) & headerId.ToString & CallerVerifier.GetString2(-1144350345) & headerId.ToString & CallerVerifier.GetString2(-1144100262)
                        sqlCmd.CommandText = commandSql
                        sqlCmd.ExecuteNonQuery()
                    End If

                    ' The last statement for the header writes the VAT flag text chosen the same
                    ' way as on each line of this branch.
                    commandSql = CallerVerifier.GetString2(-1144350035) & IIf(includeVat, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & headerId.ToString & CallerVerifier.GetString2(-1144100262)
                    sqlCmd.CommandText = commandSql
                    sqlCmd.ExecuteNonQuery()
                Else
                    ' A non-positive header id shows a warning and ends the method.
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Next

            ' The commit runs after every document has gone through; only then are the ids joined
            ' into _savedIdsText and the count shown on the cancel button, so a failed commit
            ' leaves them as cleared at the start. This branch commits even when no header was
            ' added.
            Try
                sqlTrans.Commit()
                ' The ids are joined in insert order with the separator fragment;
                ' CancelBatchButton then shows the translated caption plus, for three headers, the
                ' number 3.
                _savedIdsText = GridHelper.JoinIntegerList(_selectedIds, CallerVerifier.GetString2(-1144066343), True)
                CancelBatchButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143170968)) & CallerVerifier.GetString2(-1144118488) & _selectedIds.Count.ToString
                CancelBatchButton.Visible = True
                GridHelper.ShowWarningNotice(String.Empty)
            Catch ex As Exception
                ' A failed commit is followed by Rollback and a message with the exception text.
                sqlTrans.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
            End Try
        Else
            ' OleDb branch: the same flow as the SqlClient branch, through oleConn and oleTrans on
            ' DataAccess2.ConnectionString, with its own SQL text in places; the starting
            ' docNumber is read the same way.
            If LoggingCheck.Checked Then
                Try
                    docNumber = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143169228) & UserEdit.EditValue.ToString & CallerVerifier.GetString2(-1144100262))
                Catch
                End Try
            End If

            ' One OleDb connection and one transaction cover the batch; OleDbCommand, like
            ' SqlCommand, throws on execution when a pending transaction is not set on it.
            Dim oleConn As New OleDbConnection(DataAccess2.ConnectionString)
            Dim oleCmd As New OleDbCommand
            If oleConn.State = ConnectionState.Closed Then oleConn.Open()
            Dim oleTrans As OleDbTransaction
            oleTrans = oleConn.BeginTransaction
            oleCmd.Connection = oleConn
            oleCmd.Transaction = oleTrans
            ' Form id, series name, series flag and VAT flag are read once per batch as in the
            ' SqlClient branch; the form-id and series-name queries use their own text here, with
            ' the same fallback to PrimaryChoice for a 0 form id.
            commandSql = CallerVerifier.GetString2(-1144349925) & PrimaryChoice.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
            oleCmd.CommandText = commandSql
            formId = CInt(oleCmd.ExecuteScalar)
            If formId = 0 Then
                formId = CInt(PrimaryChoice.EditValue)
            End If
            commandSql = CallerVerifier.GetString2(-1144349518) & formId.ToString & CallerVerifier.GetString2(-1144100262)
            oleCmd.CommandText = commandSql
            seriesName = CStr(oleCmd.ExecuteScalar)
            commandSql = CallerVerifier.GetString2(-1144511328) & formId.ToString & CallerVerifier.GetString2(-1144100262)
            oleCmd.CommandText = commandSql
            useSeries = CBool(oleCmd.ExecuteScalar)
            commandSql = CallerVerifier.GetString2(-1144355303) & formId.ToString & CallerVerifier.GetString2(-1144100262)
            oleCmd.CommandText = commandSql
            includeVat = CBool(oleCmd.ExecuteScalar)

            ' Each document goes through client, header, lines and follow-up statements before the
            ' next, all on oleCmd and so inside oleTrans.
            For Each docRow As DataRow In documentsTable.Rows
                Application.DoEvents()
                ProgressBar.PerformStep()
                ProgressBar.Update()
                TitleLabel.Text = CStr(_currentIndex + 1)
                TitleLabel.Refresh()

                ' The client lookup uses the same text as the SqlClient branch; 0 again means no
                ' existing client.
                commandSql = CallerVerifier.GetString2(-1143119680) & docRow(CallerVerifier.GetString2(-1143172903)) & CallerVerifier.GetString2(-1144101318)
                oleCmd.CommandText = commandSql
                clientId = CInt(oleCmd.ExecuteScalar)
                ' First creation path, copying the client from clientsTable, under the same three
                ' conditions and checks as in the SqlClient branch.
                If docRow(CallerVerifier.GetString2(-1143172903)) > 0 And clientId = 0 And CacheCheck.Checked Then
                    If Not IsDate(EndDateEdit.EditValue) Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119735)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    If Not GridHelper.ValidateLookUpEdit(LanguageChoice, String.Empty, False, False) Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119836)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    If Not GridHelper.ValidateLookUpEdit(RegionChoice, String.Empty, False, False) Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119423)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If

                    clientRow = clientsTable.Rows.Find(docRow(CallerVerifier.GetString2(-1143172903)))
                    If clientRow Is Nothing Then
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143119514)), docRow(CallerVerifier.GetString2(-1143172615)), docRow(CallerVerifier.GetString2(-1143172689)), docRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        oleTrans.Rollback()
                        Exit Sub
                    End If
                    If LoggingCheck.Checked Then
                        docNumber = docNumber + 1
                    End If
                    ' docNumber is advanced and padded exactly as in the SqlClient branch.
                    valueList = CallerVerifier.GetString2(-1144101247) & docNumber.ToString.PadLeft(CInt(UserEdit.EditValue), "0"c) & CallerVerifier.GetString2(-1144016215)
                    text = CStr(clientRow(CallerVerifier.GetString2(-1143172615)))
                    text2 = CStr(clientRow(CallerVerifier.GetString2(-1143172689)))
                    valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(IIf(VerboseCheck.Checked, text.ToUpper, text)) & CallerVerifier.GetString2(-1144118488) & AppHelper.EscapeQuotes(IIf(VerboseCheck.Checked, text2.ToUpper, text2)) & CallerVerifier.GetString2(-1144016215)
                    text = CStr(clientRow(CallerVerifier.GetString2(-1143119175)))
                    valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                    text = CStr(clientRow(CallerVerifier.GetString2(-1144168698)))
                    valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                    text = CStr(clientRow(CallerVerifier.GetString2(-1143119223)))
                    valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 15, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                    text = CStr(LanguageChoice.EditValue)
                    valueList &= text & CallerVerifier.GetString2(-1144066343)
                    text = CStr(RegionChoice.EditValue)
                    ' The end date is wrapped in this branch's own fragments, which differ from
                    ' the SqlClient branch's.
                    valueList &= text & CallerVerifier.GetString2(-1144349237) & AppHelper.SwapDayMonthFormat(EndDateEdit.Text) & CallerVerifier.GetString2(-1144506512)
                    If GridHelper.ValidateLookUpEdit(AreaChoice, String.Empty, False, False) Then
                        areaValue = CStr(AreaChoice.EditValue)
                    Else
                        areaValue = CallerVerifier.GetString2(-1144224437)
                    End If
                    text = areaValue
                    valueList &= text & CallerVerifier.GetString2(-1144066343)
                    valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(ServerNameEdit.Text) & CallerVerifier.GetString2(-1144016215)
                    ' As in the SqlClient branch, only this creation path stores the document's
                    ' client key.
                    valueList += CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(CStr(docRow(CallerVerifier.GetString2(-1143172903)))) & CallerVerifier.GetString2(-1144016215)
                    valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(PortEdit.Text) & CallerVerifier.GetString2(-1144016215)
                    If GridHelper.ValidateLookUpEdit(LocaleChoice, String.Empty, False, False) Then
                        valueList &= LocaleChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                    Else
                        valueList &= CallerVerifier.GetString2(-1144185920)
                    End If
                    If GridHelper.ValidateLookUpEdit(ThemeChoice, String.Empty, False, False) Then
                        valueList &= ThemeChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                    Else
                        valueList &= CallerVerifier.GetString2(-1144185920)
                    End If
                    If GridHelper.ValidateLookUpEdit(TimeZoneChoice, String.Empty, False, False) Then
                        valueList &= TimeZoneChoice.EditValue.ToString
                    Else
                        valueList &= CallerVerifier.GetString2(-1144224437)
                    End If
                    text = CallerVerifier.GetString2(-1143119225) & valueList & CallerVerifier.GetString2(-1144100262)

                    ' The client insert and the read of its new id are wrapped in a Try; any
                    ' exception shows its message and rolls back the batch.
                    Try
                        oleCmd.CommandText = text
                        oleCmd.ExecuteNonQuery()
                        oleCmd.CommandText = CallerVerifier.GetString2(-1144349263)
                        clientId = CInt(oleCmd.ExecuteScalar)
                    Catch ex As Exception
                        XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        oleTrans.Rollback()
                        Exit Sub
                    End Try

                    ' Copied lines follow the same numbering from 1 and the same rule for
                    ' sourceLineId, the last line whose key matches the client row.
                    If clientId > 0 Then
                        linesView = linesTable.DefaultView
                        sourceLineId = 0
                        lineNo = 0
                        linesView.RowFilter = CallerVerifier.GetString2(-1143118892) & docRow(CallerVerifier.GetString2(-1143172903)) & CallerVerifier.GetString2(-1144100262)

                        For Each lineView As DataRowView In linesView
                            lineNo += 1
                            valueList = clientId.ToString & CallerVerifier.GetString2(-1143118914) & lineNo.ToString & CallerVerifier.GetString2(-1144016215)
                            text = CStr(lineView(CallerVerifier.GetString2(-1143118951)))
                            valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(IIf(VerboseCheck.Checked, text.ToUpper, text), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                            text = CStr(clientRow(CallerVerifier.GetString2(-1143119175)))
                            valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                            text = CStr(lineView(CallerVerifier.GetString2(-1143118999)))
                            valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 10, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                            text = CStr(lineView(CallerVerifier.GetString2(-1144074388)))
                            text = CStr(IIf(VerboseCheck.Checked, text.ToUpper, text))
                            ' LookupOrInsertId gets oleCmd so any row it adds joins oleTrans;
                            ' SaveRecordOleDb takes the place of SaveRecordSql for this
                            ' connection.
                            internalId = CInt(DataAccess.LookupOrInsertId(oleCmd, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), text, 40))
                            valueList &= SaveRecordOleDb(oleCmd, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), text, CallerVerifier.GetString2(-1144117347), CStr(internalId), 40, CallerVerifier.GetString2(-1144234784), extraFilter) & CallerVerifier.GetString2(-1144066343)
                            If GridHelper.ValidateLookUpEdit(ThemeChoice, String.Empty, False, False) Then
                                valueList &= ThemeChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                            Else
                                valueList &= CallerVerifier.GetString2(-1144185920)
                            End If
                            If GridHelper.ValidateLookUpEdit(TimeZoneChoice, String.Empty, False, False) Then
                                valueList &= TimeZoneChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                            Else
                                valueList &= CallerVerifier.GetString2(-1144185920)
                            End If
                            valueList &= CallerVerifier.GetString2(-1144260941)

                            text = CallerVerifier.GetString2(-1143118982) & valueList & CallerVerifier.GetString2(-1144100262)
                            oleCmd.CommandText = text
                            oleCmd.ExecuteNonQuery()
                            oleCmd.CommandText = CallerVerifier.GetString2(-1144349263)
                            insertedLineId = CInt(oleCmd.ExecuteScalar)
                            If clientRow(CallerVerifier.GetString2(-1143169194)) = lineView(CallerVerifier.GetString2(-1143169194)) Then
                                sourceLineId = insertedLineId
                            End If
                        Next

                        ' No matching copied line, including none at all, rolls back the batch.
                        If sourceLineId = 0 Then
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143118628)), docRow(CallerVerifier.GetString2(-1143172615)), docRow(CallerVerifier.GetString2(-1143172689)), docRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            oleTrans.Rollback()
                            Exit Sub
                        End If
                        ' The link statement is the same as in the SqlClient branch, choosing its
                        ' fragment by DataAccess.IsDirty.
                        text = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & sourceLineId.ToString & CallerVerifier.GetString2(-1143118835) & clientId.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = text
                        oleCmd.ExecuteNonQuery()
                    Else
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143119514)), docRow(CallerVerifier.GetString2(-1143172615)), docRow(CallerVerifier.GetString2(-1143172689)), docRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        oleTrans.Rollback()
                        Exit Sub
                    End If
                End If

                ' Second creation path, by the document's name and code, as in the SqlClient
                ' branch.
                If clientId = 0 And CompressCheck.Checked Then
                    text = CStr(docRow(CallerVerifier.GetString2(-1143172615)))
                    text2 = CStr(docRow(CallerVerifier.GetString2(-1143172689)))
                    text = AppHelper.EscapeQuotes(IIf(VerboseCheck.Checked, text.ToUpper, text)) & CallerVerifier.GetString2(-1144118488) & AppHelper.EscapeQuotes(IIf(VerboseCheck.Checked, text2.ToUpper, text2))
                    commandSql = CallerVerifier.GetString2(-1143118825) & text & CallerVerifier.GetString2(-1143118381) & AppHelper.EscapeQuotes(CStr(docRow(CallerVerifier.GetString2(-1144168698)))) & CallerVerifier.GetString2(-1144101318)
                    oleCmd.CommandText = commandSql
                    clientId = CInt(oleCmd.ExecuteScalar)

                    ' The end date, language and region are checked again because they go into the
                    ' new client row.
                    If clientId = 0 Then
                        If Not IsDate(EndDateEdit.EditValue) Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119735)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                        If Not GridHelper.ValidateLookUpEdit(LanguageChoice, String.Empty, False, False) Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119836)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If
                        If Not GridHelper.ValidateLookUpEdit(RegionChoice, String.Empty, False, False) Then
                            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143119423)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        End If

                        If LoggingCheck.Checked Then
                            docNumber = docNumber + 1
                        End If
                        valueList = CallerVerifier.GetString2(-1144101247) & docNumber.ToString.PadLeft(CInt(UserEdit.EditValue), "0"c) & CallerVerifier.GetString2(-1144016215)
                        text = CStr(docRow(CallerVerifier.GetString2(-1143172615)))
                        text2 = CStr(docRow(CallerVerifier.GetString2(-1143172689)))
                        valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(IIf(VerboseCheck.Checked, text.ToUpper, text)) & CallerVerifier.GetString2(-1144118488) & AppHelper.EscapeQuotes(IIf(VerboseCheck.Checked, text2.ToUpper, text2)) & CallerVerifier.GetString2(-1144016215)
                        text = CStr(docRow(CallerVerifier.GetString2(-1143119175)))
                        valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 20, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                        text = CStr(docRow(CallerVerifier.GetString2(-1144168698)))
                        valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                        text = CStr(docRow(CallerVerifier.GetString2(-1143119223)))
                        valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 15, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                        text = CStr(LanguageChoice.EditValue)
                        valueList &= text & CallerVerifier.GetString2(-1144066343)
                        text = CStr(RegionChoice.EditValue)
                        valueList &= text & CallerVerifier.GetString2(-1144349237) & AppHelper.SwapDayMonthFormat(EndDateEdit.Text) & CallerVerifier.GetString2(-1144506512)
                        If GridHelper.ValidateLookUpEdit(AreaChoice, String.Empty, False, False) Then
                            areaValue = CStr(AreaChoice.EditValue)
                        Else
                            areaValue = CallerVerifier.GetString2(-1144224437)
                        End If
                        text = areaValue
                        valueList &= text & CallerVerifier.GetString2(-1144066343)
                        valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(ServerNameEdit.Text) & CallerVerifier.GetString2(-1144016215)
                        valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(PortEdit.Text) & CallerVerifier.GetString2(-1144016215)
                        If GridHelper.ValidateLookUpEdit(LocaleChoice, String.Empty, False, False) Then
                            valueList &= LocaleChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                        Else
                            valueList &= CallerVerifier.GetString2(-1144185920)
                        End If
                        If GridHelper.ValidateLookUpEdit(ThemeChoice, String.Empty, False, False) Then
                            valueList &= ThemeChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                        Else
                            valueList &= CallerVerifier.GetString2(-1144185920)
                        End If
                        If GridHelper.ValidateLookUpEdit(TimeZoneChoice, String.Empty, False, False) Then
                            valueList &= TimeZoneChoice.EditValue.ToString
                        Else
                            valueList &= CallerVerifier.GetString2(-1144224437)
                        End If
                        ' The compress-path insert uses the same opening fragment as in the
                        ' SqlClient branch, with this branch's date fragments inside the value
                        ' list.
                        text = CallerVerifier.GetString2(-1143118427) & valueList & CallerVerifier.GetString2(-1144100262)
                        Try
                            oleCmd.CommandText = text
                            oleCmd.ExecuteNonQuery()
                            oleCmd.CommandText = CallerVerifier.GetString2(-1144349263)
                            clientId = CInt(oleCmd.ExecuteScalar)
                        Catch ex As Exception
                            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            oleTrans.Rollback()
                            Exit Sub
                        End Try

                        ' One line is created from the document row and linked to the client with
                        ' that line's id, as in the SqlClient branch.
                        If clientId > 0 Then
                            valueList = clientId.ToString & CallerVerifier.GetString2(-1143118083)
                            text = CStr(docRow(CallerVerifier.GetString2(-1143118114)))
                            valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(IIf(VerboseCheck.Checked, text.ToUpper, text), 50, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                            text = CStr(docRow(CallerVerifier.GetString2(-1143119175)))
                            valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 60, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                            text = CStr(docRow(CallerVerifier.GetString2(-1143118170)))
                            valueList &= CallerVerifier.GetString2(-1144101247) & AppHelper.TruncateWithWarning(text, 10, Nothing, String.Empty, Nothing, String.Empty, String.Empty) & CallerVerifier.GetString2(-1144016215)
                            text = CStr(docRow(CallerVerifier.GetString2(-1143118193)))
                            text = CStr(IIf(VerboseCheck.Checked, text.ToUpper, text))
                            internalId = CInt(DataAccess.LookupOrInsertId(oleCmd, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), text, 40))
                            valueList &= SaveRecordOleDb(oleCmd, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), text, CallerVerifier.GetString2(-1144117347), CStr(internalId), 40, CallerVerifier.GetString2(-1144234784), extraFilter) & CallerVerifier.GetString2(-1144066343)
                            If GridHelper.ValidateLookUpEdit(ThemeChoice, String.Empty, False, False) Then
                                valueList &= ThemeChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                            Else
                                valueList &= CallerVerifier.GetString2(-1144185920)
                            End If
                            If GridHelper.ValidateLookUpEdit(TimeZoneChoice, String.Empty, False, False) Then
                                valueList &= TimeZoneChoice.EditValue.ToString & CallerVerifier.GetString2(-1144066343)
                            Else
                                valueList &= CallerVerifier.GetString2(-1144185920)
                            End If
                            valueList &= CallerVerifier.GetString2(-1144260941)

                            text = CallerVerifier.GetString2(-1143118982) & valueList & CallerVerifier.GetString2(-1144100262)
                            oleCmd.CommandText = text
                            oleCmd.ExecuteNonQuery()
                            oleCmd.CommandText = CallerVerifier.GetString2(-1144349263)
                            insertedLineId = CInt(oleCmd.ExecuteScalar)
                            text = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & insertedLineId.ToString & CallerVerifier.GetString2(-1143118180) & clientId.ToString & CallerVerifier.GetString2(-1144100262)
                            oleCmd.CommandText = text
                            oleCmd.ExecuteNonQuery()
                        Else
                            XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143119514)), docRow(CallerVerifier.GetString2(-1143172615)), docRow(CallerVerifier.GetString2(-1143172689)), docRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            oleTrans.Rollback()
                            Exit Sub
                        End If
                    End If
                End If

                ' Zero here means no client matched and neither creation path applied; the batch
                ' rolls back.
                If clientId = 0 Then
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143118233)), docRow(CallerVerifier.GetString2(-1143172615)), docRow(CallerVerifier.GetString2(-1143172689)), docRow(CallerVerifier.GetString2(-1143172903))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    oleTrans.Rollback()
                    Exit Sub
                End If

                ' The partner lookup uses this branch's own text; a 0 result rolls back the batch.
                commandSql = CallerVerifier.GetString2(-1143115113) & clientId.ToString & CallerVerifier.GetString2(-1144253922)
                oleCmd.CommandText = commandSql
                partnerId = CInt(oleCmd.ExecuteScalar)
                If partnerId = 0 Then
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117936)), docRow(CallerVerifier.GetString2(-1143172615)), docRow(CallerVerifier.GetString2(-1143172689)), clientId), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    oleTrans.Rollback()
                    Exit Sub
                End If
                ' Series numbers follow the same read, add one and write-back sequence as in the
                ' SqlClient branch.
                If useSeries Then
                    commandSql = CallerVerifier.GetString2(-1144354656) & formId.ToString & CallerVerifier.GetString2(-1144100262)
                    oleCmd.CommandText = commandSql
                    seriesNumber = CInt(oleCmd.ExecuteScalar)
                    seriesNumber = seriesNumber + 1
                Else
                    seriesName = String.Empty
                    seriesNumber = 0
                End If

                ' The document type query has its own text here; 0 again becomes the fallback
                ' fragment in the header.
                commandSql = CallerVerifier.GetString2(-1143115217) & PrimaryChoice.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                oleCmd.CommandText = commandSql
                docTypeId = CInt(oleCmd.ExecuteScalar)
                If GridHelper.ValidateLookUpEdit(SecondaryChoice, String.Empty, False, False) Then
                    secondaryValue = CStr(SecondaryChoice.EditValue)
                Else
                    secondaryValue = CallerVerifier.GetString2(-1144224437)
                End If

                ' Only this branch writes a service id: FindCodeRowId maps a document value
                ' through codeTable, and 0 becomes the fallback fragment in the header.
                serviceId = FindCodeRowId(codeTable, CStr(docRow(CallerVerifier.GetString2(-1143173069))))

                ' The header text is built from a fragment, the document key padded to 7 digits
                ' and another docRow value: key 4521 gives 0004521, while a key of 8 or more
                ' digits is written in full. itemName is reused for item names further down.
                itemName = CallerVerifier.GetString2(-1143114798) & docRow(CallerVerifier.GetString2(-1143174185)).ToString.PadLeft(7, "0"c) & CallerVerifier.GetString2(-1144108132) & docRow(CallerVerifier.GetString2(-1143117738))

                ' Header date: with EnableCheck unchecked the start date from StartDateEdit is
                ' used, and with it checked today's date; both go through SwapDayMonthFormat. The
                ' service id and the padded header text are written only by this branch.
                commandSql = CallerVerifier.GetString2(-1143114873) & clientId.ToString & CallerVerifier.GetString2(-1144066343) & partnerId.ToString & CallerVerifier.GetString2(-1144120393) & PrimaryChoice.EditValue.ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(seriesName) & CallerVerifier.GetString2(-1144016215) _
                    & IIf(seriesNumber = 0, CallerVerifier.GetString2(-1144224437), seriesNumber.ToString) & CallerVerifier.GetString2(-1144349237) & IIf(Not EnableCheck.Checked, AppHelper.SwapDayMonthFormat(StartDateEdit.Text), AppHelper.SwapDayMonthFormat(AppHelper.GetTodayShortDate())) & CallerVerifier.GetString2(-1144349246) & AppHelper.GetTimeOfDayText() & CallerVerifier.GetString2(-1144354406) & secondaryValue & CallerVerifier.GetString2(-1144066343) & TertiaryChoice.EditValue.ToString & CallerVerifier.GetString2(-1144120393) _
                    & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(headerCode) & CallerVerifier.GetString2(-1144252568) & AppHelper.EscapeQuotes(headerName) & CallerVerifier.GetString2(-1144016215) & IIf(docTypeId = 0, CallerVerifier.GetString2(-1144224437), docTypeId.ToString) & CallerVerifier.GetString2(-1144066343) _
                    & IIf(serviceId = 0, CallerVerifier.GetString2(-1144224437), serviceId.ToString) & CallerVerifier.GetString2(-1144066343) & docRow(CallerVerifier.GetString2(-1143174185)) & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(itemName) & CallerVerifier.GetString2(-1143165451) & CallerVerifier.GetString2(-1143114543)
                oleCmd.CommandText = commandSql
                oleCmd.ExecuteNonQuery()

                ' preluare id document antet
                oleCmd.CommandText = CallerVerifier.GetString2(-1144349263)
                headerId = CInt(oleCmd.ExecuteScalar)
                ' A positive header id is added to _selectedIds before its lines, as in the
                ' SqlClient branch.
                If headerId > 0 Then
                    _selectedIds.Add(headerId)
                    For Each itemRow As DataRow In itemsTable.Rows
                        If docRow(CallerVerifier.GetString2(-1143174185)) = itemRow(CallerVerifier.GetString2(-1143174185)) Then
                            itemCode = CStr(itemRow(CallerVerifier.GetString2(-1144249874)))
                            commandSql = CallerVerifier.GetString2(-1143117800) & AppHelper.EscapeQuotes(CStr(itemRow(CallerVerifier.GetString2(-1144249874)))) & CallerVerifier.GetString2(-1144101318)
                            oleCmd.CommandText = commandSql
                            itemId = CInt(oleCmd.ExecuteScalar)
                            If itemId = 0 Then
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117373)), itemRow(CallerVerifier.GetString2(-1144249874))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                oleTrans.Rollback()
                                Exit Sub
                            End If
                            ' Item lines open with this branch's own fragment, while supplier
                            ' lines below reuse the SqlClient branch's opening.
                            lineSql = CallerVerifier.GetString2(-1143114613) & headerId.ToString & CallerVerifier.GetString2(-1144066343) & itemId
                            itemName = CStr(itemRow(CallerVerifier.GetString2(-1144117929)))
                            lineSql &= CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(itemName) & CallerVerifier.GetString2(-1144101247)
                            commandSql = CallerVerifier.GetString2(-1143117165) & itemId & CallerVerifier.GetString2(-1144100262)
                            oleCmd.CommandText = commandSql
                            Try
                                seriesCode = CInt(oleCmd.ExecuteScalar)
                                lineSql &= CallerVerifier.GetString2(-1144066343) & seriesCode.ToString
                            Catch
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117217)), itemName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                oleTrans.Rollback()
                                Exit Sub
                            End Try
                            ' The same two VAT rules as the SqlClient branch: a zero VAT column
                            ' means the rate is looked up and the net derived from the amount,
                            ' otherwise the rate is derived from the row's columns.
                            If itemRow(CallerVerifier.GetString2(-1143173842)) = 0 Then
                                commandSql = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & itemId & CallerVerifier.GetString2(-1144100262)
                                oleCmd.CommandText = commandSql
                                vatRate = CDec(oleCmd.ExecuteScalar)
                                lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(vatRate)
                                netValue = Math.Round(itemRow(CallerVerifier.GetString2(-1143173806)) / (1 + vatRate / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                baseValue = netValue
                                amount = baseValue / itemRow(CallerVerifier.GetString2(-1144123356))
                                lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(itemRow(CallerVerifier.GetString2(-1144123356)))
                                unitPrice = amount
                                lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(unitPrice)
                                priceWithVat = unitPrice + unitPrice * vatRate / 100
                                lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(priceWithVat)
                                discount = 0
                                netValue = Math.Round(baseValue - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                vatValue = Math.Round(netValue * (vatRate / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                totalWithVat = Math.Round(netValue + vatValue, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            Else
                                amount = CDec(itemRow(CallerVerifier.GetString2(-1144234504)))
                                vatRate = Math.Round(itemRow(CallerVerifier.GetString2(-1143173842)) / itemRow(CallerVerifier.GetString2(-1143173806)) * 100, 2, MidpointRounding.AwayFromZero)
                                lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(vatRate)
                                lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(itemRow(CallerVerifier.GetString2(-1144123356)))
                                unitPrice = amount
                                lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(unitPrice)
                                priceWithVat = unitPrice + unitPrice * vatRate / 100
                                lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(priceWithVat)
                                baseValue = unitPrice * CDec(itemRow(CallerVerifier.GetString2(-1144123356)))
                                discount = 0
                                netValue = Math.Round(baseValue - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                vatValue = Math.Round(netValue * (vatRate / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                                totalWithVat = Math.Round(netValue + vatValue, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            End If
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(baseValue)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(vatValue)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(totalWithVat)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(extraValue)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(discount)
                            ' The VAT flag on item lines writes a fixed fragment when includeVat
                            ' is True, not DataAccess.ExportFolderName as in the SqlClient branch,
                            ' and a different closing fragment follows.
                            lineSql += CallerVerifier.GetString2(-1144066343) & IIf(includeVat, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144150650)
                            oleCmd.CommandText = lineSql
                            oleCmd.ExecuteNonQuery()

                            ' The archive step follows the same codes 1 and 2 and the same
                            ' warnings; location ids are again read through _connectionString, not
                            ' oleCmd.
                            If ArchiveCheck.Checked Then
                                oleCmd.CommandText = CallerVerifier.GetString2(-1144349263)
                                lineId = CInt(oleCmd.ExecuteScalar)
                                If lineId > 0 Then
                                    statusCode = GetStatusCode(itemId, configTable, keyedTable)
                                    Select Case statusCode
                                        Case 1
                                            locationTable = LoadDetailTable(CInt(itemRow(CallerVerifier.GetString2(-1143173762))))
                                            If locationTable Is Nothing Then
                                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143116820)), itemRow(CallerVerifier.GetString2(-1144117929)), itemCode), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            ElseIf locationTable.Rows.Count <> 1 Then
                                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117041)), itemRow(CallerVerifier.GetString2(-1144117929)), itemCode, locationTable.Rows.Count), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            Else
                                                firstKey = CInt(locationTable.Rows(0)(CallerVerifier.GetString2(-1143116760)))
                                                secondKey = CInt(locationTable.Rows(0)(CallerVerifier.GetString2(-1143116752)))
                                                lineSql = CallerVerifier.GetString2(-1143116782) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143116300) & firstKey & CallerVerifier.GetString2(-1143116365) & secondKey & CallerVerifier.GetString2(-1144100262)
                                                firstLocationId = DatabaseHelper.ExecuteScalarInt(lineSql, _connectionString, 30)
                                                If firstLocationId = 0 Then
                                                    XtraMessageBox.Show(CallerVerifier.GetString2(-1143116396), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                Else
                                                    lineSql = CallerVerifier.GetString2(-1143116189) & lineId & CallerVerifier.GetString2(-1144066343) & firstLocationId & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(itemRow(CallerVerifier.GetString2(-1144123356))) & CallerVerifier.GetString2(-1144100262)
                                                    oleCmd.CommandText = lineSql
                                                    oleCmd.ExecuteNonQuery()
                                                End If
                                            End If
                                        Case 2
                                            locationTable = LoadDetailTable(CInt(itemRow(CallerVerifier.GetString2(-1143173762))))
                                            If locationTable Is Nothing Then
                                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143116229)), itemRow(CallerVerifier.GetString2(-1144117929)), itemCode), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            ElseIf locationTable.Rows.Count <> 2 Then
                                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143115962)), itemRow(CallerVerifier.GetString2(-1144117929)), itemCode, locationTable.Rows.Count), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                            Else
                                                firstKey = CInt(locationTable.Rows(0)(CallerVerifier.GetString2(-1143116760)))
                                                secondKey = CInt(locationTable.Rows(0)(CallerVerifier.GetString2(-1143116752)))
                                                lineSql = CallerVerifier.GetString2(-1143116782) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143116300) & firstKey & CallerVerifier.GetString2(-1143116365) & secondKey & CallerVerifier.GetString2(-1144100262)
                                                firstLocationId = DatabaseHelper.ExecuteScalarInt(lineSql, _connectionString, 30)
                                                firstKey = CInt(locationTable.Rows(1)(CallerVerifier.GetString2(-1143116760)))
                                                secondKey = CInt(locationTable.Rows(1)(CallerVerifier.GetString2(-1143116752)))
                                                lineSql = CallerVerifier.GetString2(-1143116782) & DatabaseHelper.LineSeparator & CallerVerifier.GetString2(-1143116300) & firstKey & CallerVerifier.GetString2(-1143116365) & secondKey & CallerVerifier.GetString2(-1144100262)
                                                secondLocationId = DatabaseHelper.ExecuteScalarInt(lineSql, _connectionString, 30)
                                                If firstLocationId = 0 Or secondLocationId = 0 Then
                                                    XtraMessageBox.Show(CallerVerifier.GetString2(-1143116396), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                Else
                                                    ' For code 2 this branch uses its own insert text
                                                    ' for the two-location row.
                                                    lineSql = CallerVerifier.GetString2(-1143114254) & lineId & CallerVerifier.GetString2(-1144066343) & firstLocationId & CallerVerifier.GetString2(-1144066343) & secondLocationId & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(itemRow(CallerVerifier.GetString2(-1144123356))) & CallerVerifier.GetString2(-1144100262)
                                                    oleCmd.CommandText = lineSql
                                                    oleCmd.ExecuteNonQuery()
                                                End If
                                            End If
                                    End Select
                                End If
                            End If
                        End If
                    Next

                    ' Supplier lines need codesTable here as well; without it the editor form is
                    ' brought up and the batch rolls back.
                    If codesTable Is Nothing And supplierItems IsNot Nothing Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143115728)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143168393)) Then
                            Dim editorForm As New RecordEditorForm17(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                            Me.AddOwnedForm(editorForm)
                            editorForm.Show()
                        End If
                        oleTrans.Rollback()
                        Exit Sub
                    End If

                    ' Supplier rows are matched and mapped through FindRowId as in the SqlClient
                    ' branch; 0 rolls back the batch.
                    For Each supplierRow As Object In supplierItems.Rows
                        If docRow(CallerVerifier.GetString2(-1143174185)) = supplierRow(CallerVerifier.GetString2(-1143174185)) Then
                            itemId = FindRowId(codesTable, CStr(supplierRow(CallerVerifier.GetString2(-1143153839))))
                            If itemId = 0 Then
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143115373)), itemCode, supplierRow(CallerVerifier.GetString2(-1143153839))), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                oleTrans.Rollback()
                                Exit Sub
                            End If
                            lineSql = CallerVerifier.GetString2(-1143117484) & headerId.ToString & CallerVerifier.GetString2(-1144066343) & itemId
                            ' The line name comes from the database through
                            ' DataAccess.BuildQualifiedPath, with this branch's own fragment
                            ' before the item id.
                            commandSql = CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143114367) & itemId & CallerVerifier.GetString2(-1144100262)
                            oleCmd.CommandText = commandSql
                            itemName = CStr(oleCmd.ExecuteScalar)
                            lineSql &= CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(itemName) & CallerVerifier.GetString2(-1144101247)
                            commandSql = CallerVerifier.GetString2(-1143117165) & itemId & CallerVerifier.GetString2(-1144100262)
                            oleCmd.CommandText = commandSql
                            Try
                                seriesCode = CInt(oleCmd.ExecuteScalar)
                                lineSql &= CallerVerifier.GetString2(-1144066343) & seriesCode.ToString
                            Catch
                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143117217)), itemName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                oleTrans.Rollback()
                                Exit Sub
                            End Try
                            commandSql = CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & itemId & CallerVerifier.GetString2(-1144100262)
                            oleCmd.CommandText = commandSql
                            vatRate = CDec(oleCmd.ExecuteScalar)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(vatRate)
                            ' The supplier amount is again treated as VAT-inclusive with the
                            ' looked-up rate, and a fixed fragment fills the quantity position.
                            netValue = Math.Round(supplierRow(CallerVerifier.GetString2(-1143115110)) / (1 + vatRate / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            baseValue = netValue
                            amount = baseValue
                            lineSql &= CallerVerifier.GetString2(-1144129908)
                            unitPrice = amount
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(unitPrice)
                            priceWithVat = unitPrice + unitPrice * vatRate / 100
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(priceWithVat)
                            discount = 0
                            netValue = Math.Round(baseValue - discount, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            vatValue = Math.Round(netValue * (vatRate / 100), FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            totalWithVat = Math.Round(netValue + vatValue, FormLauncher.TaxPrecision, MidpointRounding.AwayFromZero)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(baseValue)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(vatValue)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(totalWithVat)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(extraValue)
                            lineSql &= CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(discount)
                            ' Supplier lines in this branch still write
                            ' DataAccess.ExportFolderName for the VAT flag, unlike its item lines
                            ' above.
                            lineSql += CallerVerifier.GetString2(-1144209865) & IIf(includeVat, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144100262)
                            oleCmd.CommandText = lineSql
                            oleCmd.ExecuteNonQuery()
                        End If
                    Next

                    ' The series number used for this header is stored against formId so the next
                    ' document's read returns it.
                    If useSeries Then
                        commandSql = CallerVerifier.GetString2(-1144354519) & seriesNumber & CallerVerifier.GetString2(-1144354543) & formId.ToString & CallerVerifier.GetString2(-1144354075) & seriesNumber & CallerVerifier.GetString2(-1144354057)
                        oleCmd.CommandText = commandSql
                        oleCmd.ExecuteNonQuery()
                    End If

                    ' The first follow-up statement here also embeds a path built by
                    ' DataAccess.BuildQualifiedPath next to FormLauncher.ColorSchemeIndex.
                    commandSql = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348912) & headerId.ToString & CallerVerifier.GetString2(-1144100262)
                    oleCmd.CommandText = commandSql
                    oleCmd.ExecuteNonQuery()

                    commandSql = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353034) & headerId.ToString
                    oleCmd.CommandText = commandSql
                    oleCmd.ExecuteNonQuery()

                    ' These follow-up statements for the header use this branch's own text and run
                    ' in this fixed order after all lines exist.
                    commandSql = CallerVerifier.GetString2(-1144508455) & headerId.ToString & CallerVerifier.GetString2(-1144100262)
                    oleCmd.CommandText = commandSql
                    oleCmd.ExecuteNonQuery()

                    commandSql = CallerVerifier.GetString2(-1144298779) & headerId.ToString & CallerVerifier.GetString2(-1144100262)
                    oleCmd.CommandText = commandSql
                    oleCmd.ExecuteNonQuery()

                    commandSql = CallerVerifier.GetString2(-1144298497) & headerId.ToString & CallerVerifier.GetString2(-1144153456)
                    oleCmd.CommandText = commandSql
                    oleCmd.ExecuteNonQuery()

                    ' The same test on the second character of FormLauncher.CodeChars decides
                    ' whether three extra statements run, with FormLauncher.PendingAmount written
                    ' as in the SqlClient branch.
                    If FormLauncher.CodeChars(1) = CallerVerifier.GetString2(-1144101506) Then
                        commandSql = CallerVerifier.GetString2(-1144298473) & headerId.ToString & CallerVerifier.GetString2(-1144051193)
                        oleCmd.CommandText = commandSql
                        oleCmd.ExecuteNonQuery()

                        commandSql = CallerVerifier.GetString2(-1144297797) & AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297555) & _
                            AppHelper.NormalizeDecimalPoint(FormLauncher.PendingAmount.ToString) & CallerVerifier.GetString2(-1144297268) & headerId.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = commandSql
                        oleCmd.ExecuteNonQuery()

                        commandSql = CallerVerifier.GetString2(-1144296986) & headerId.ToString & CallerVerifier.GetString2(-1144100262)
                        oleCmd.CommandText = commandSql
                        oleCmd.ExecuteNonQuery()
                    End If

                    ' The header's VAT flag uses the same fixed fragment as this branch's item
                    ' lines.
                    commandSql = CallerVerifier.GetString2(-1144350035) & IIf(includeVat, CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144350056) & headerId.ToString & CallerVerifier.GetString2(-1144100262)
                    oleCmd.CommandText = commandSql
                    oleCmd.ExecuteNonQuery()

                    ' One more statement runs for the header in this branch, after the VAT flag is
                    ' written.
                    commandSql = CallerVerifier.GetString2(-1144298284) & headerId.ToString & CallerVerifier.GetString2(-1144100262)
                    oleCmd.CommandText = commandSql
                    oleCmd.ExecuteNonQuery()
                Else
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144350132)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Next

            ' Unlike the SqlClient branch, the commit runs only when at least one header was
            ' added; with none, an error alert shows instead.
            Try
                If _selectedIds.Count > 0 Then
                    oleTrans.Commit()
                    ' The ids are joined and counted on the cancel button exactly as in the
                    ' SqlClient branch, and only after the commit returned.
                    _savedIdsText = GridHelper.JoinIntegerList(_selectedIds, CallerVerifier.GetString2(-1144066343), True)
                    CancelBatchButton.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143170968)) & CallerVerifier.GetString2(-1144118488) & _selectedIds.Count.ToString()
                    CancelBatchButton.Visible = True
                    ' Uploads follow only when the stored setting equals 1; a missing value falls
                    ' back to False, which does not equal 1, so nothing is uploaded.
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144289295), False) = 1 Then
                        commandSql = CallerVerifier.GetString2(-1143114379) & PrimaryChoice.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                        ' This flag is read through DataAccess2 after the commit, outside
                        ' oleTrans; a non-zero value enables the upload for the PrimaryChoice
                        ' value.
                        Dim uploadFlag As Integer = DataAccess2.ExecuteScalarInt(commandSql)
                        If uploadFlag <> 0 Then
                            ' Headers are uploaded one at a time, in the order they were inserted,
                            ' and only after the commit has succeeded.
                            For i As Integer = 0 To _selectedIds.Count - 1
                                RemoteSync.UploadRows(_selectedIds(i), 0, False)
                            Next
                        End If
                    End If
                    GridHelper.ShowWarningNotice(String.Empty)
                Else
                    ' With no header saved, an error alert shows for 5000 and no commit runs.
                    GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143114443)), 5000)
                End If
            Catch ex As Exception
                ' A failed commit or upload is followed by Rollback and a message with the
                ' exception text.
                oleTrans.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
            End Try
        End If
    End Sub

End Class
