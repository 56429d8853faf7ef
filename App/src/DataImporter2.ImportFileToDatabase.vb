' Copies records read from a source file into a SQL Server database inside one local transaction,
' then runs a second batch of follow-up statements once that transaction has committed.
' ImportFileToDatabase first checks its inputs and loads several DataTables from the file through
' DataAccess2.FillTable. When syncOffers is set, it also compares file rows with database rows to
' find the entries in offerHeaderIds that the target still lacks. Inserts then run in up to three
' phases. Identity values created in one phase flow to the next through parallel id lists, so
' later rows point at rows just created. Any abort or exception rolls everything back. Only after
' commit are the collected article, site and account ids turned into follow-up statements.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataImporter2

    ''' <summary>
    ''' Returns True when the main transaction committed, including when a later follow-up step
    ''' throws. Returns False on failed validation, an abort, a declined confirmation or any error
    ''' before commit. logList and progressBar may be Nothing, because every use of them is guarded.
    ''' Messages are inserted at index 0, so the newest appears at the top. askConfirmation only
    ''' takes effect when silentMode is False. syncOffers decides whether new rows are inserted
    ''' first for unmatched entries, or whether reference ids in the file are used exactly as they
    ''' stand.
    ''' </summary>
    Public Shared Function ImportFileToDatabase(ByVal sourceFile As String, ByVal connectionString As String, ByVal logList As ListBoxControl, ByVal progressBar As ProgressBarControl, ByVal askConfirmation As Boolean, ByVal syncOffers As Boolean, ByVal silentMode As Boolean) As Boolean
        ' Declared outside every Try so their values carry over from one source row to the next.
        ' Each row in phases 2 and 3 sets them from the new-id lists, through LookupLinkedIds, or
        ' straight from the source row, before linkedHeaderId is tested.
        Dim linkedHeaderId As Integer
        Dim linkedRowId As Integer
        ' The outermost handler catches whatever escapes the inner handlers, such as an exception
        ' raised while those handlers write to logList. In that case the function shows a timed
        ' alert and returns its default value, False. Its Finally closes the splash form on every
        ' path, including the early Exit Function exits during validation and the declined
        ' confirmation.
        Try
            Dim sourceRow As DataRow
            Dim log As String = String.Empty
            Dim cmd As SqlCommand
            Dim detailRow As DataRow
            Dim sql As String
            Dim lineRow As DataRow
            Dim sqlHead As String
            Dim index As Integer
            ' Holds the id-column values of file rows whose key was not found in targetHeaders.
            ' Position i matches position i in newHeaderIds, and that pairing is how later phases
            ' turn a file id into the identity created for it.
            Dim offerHeaderIds As List(Of Integer)
            Dim scheduleRow As DataRow
            Dim sqlValues As String
            Dim aborted As Boolean
            ' The early Exit Function paths leave through the function's implicit return value,
            ' which is still False. Only the Return near the end hands back the value held here.
            Dim success As Boolean = False
            ' The middle handler covers loading and validation before the connection opens, such
            ' as a bad settings value or a failed file read. Those failures report a general error
            ' and give False without any database write having been attempted.
            Try
                Dim accountIds As List(Of Integer)
                Dim sourceLines, targetHeaders As DataTable
                Dim offerIndex As Integer
                Dim articleIds As List(Of Integer)
                Dim sourceLinks As DataTable
                Dim connection As SqlConnection
                Dim followUpQueries As List(Of String)
                Dim transaction As SqlTransaction
                Dim committed As Boolean = False
                Dim accountIndex As Integer
                Dim siteIds As List(Of Integer)
                Dim lookupId As String
                Dim offerTable, secondHeaders As DataTable
                Dim view As DataView
                Dim targetLinks, firstHeaders As DataTable
                Dim siteIndex As Integer
                Dim secondDetails, firstDetails As DataTable
                ' These lists collect the distinct values of one column from the phase 2 and phase
                ' 3 rows respectively. After commit they are passed to
                ' SalesReports.ProcessIdsWithProgress and SalesReports.SyncIdListWithProgress,
                ' whose results are only logged.
                Dim processedHeaderIds, processedDocumentIds As List(Of Integer)
                Dim offerLines As DataTable
                ' Every pass of the offer loop adds exactly one entry here: the new identity, or 0
                ' when that offer's insert failed or its row could not be read. This keeps the
                ' list aligned with offerHeaderIds. A 0 at position i means rows referring to
                ' offerHeaderIds(i) cannot be linked.
                Dim newHeaderIds As List(Of Integer)
                ' Set only in phase 3, to the leading part of each row's value list. The final
                ' error handler prints it to show roughly which row was being written. If the
                ' failure comes from an earlier phase, it is still empty.
                Dim lastValues As String
                Dim newDocumentId, newOfferId As Integer
                ' sourceLineIds and newLineIds are filled in step, one pair per inserted line.
                ' Position k maps a line id from the file to the identity the database created for
                ' it. Phase 3 uses this map to re-point line references.
                Dim sourceLineIds, newLineIds, insertedDocumentIds As List(Of Integer)
                Dim parentLookupId As String
                ' insertedHeaderIds and insertedDocumentIds store the file-side ids of rows that
                ' received a positive new id, not the new ids themselves. After commit they feed
                ' the IN clauses of the follow-up statements.
                Dim insertedHeaderIds As List(Of Integer)

                processedHeaderIds = New List(Of Integer)
                processedDocumentIds = New List(Of Integer)
                siteIds = New List(Of Integer)
                accountIds = New List(Of Integer)
                articleIds = New List(Of Integer)
                offerHeaderIds = New List(Of Integer)
                newHeaderIds = New List(Of Integer)
                sourceLineIds = New List(Of Integer)
                newLineIds = New List(Of Integer)
                insertedDocumentIds = New List(Of Integer)
                Dim foundRow As DataRow
                ' Stays at -1 only if the sector query below does not run. Otherwise it takes the
                ' scalar result, which the closing statements of the transaction then embed.
                Dim sectorId As Integer = -1
                lastValues = String.Empty
                parentLookupId = String.Empty
                lookupId = String.Empty
                offerTable = Nothing
                insertedHeaderIds = New List(Of Integer)
                aborted = False
                ' The loading stage uses a four-step bar. The table loads below write EditValue
                ' directly instead of stepping.
                If IsNothing(progressBar) = False Then
                    progressBar.Properties.Step = 1
                    progressBar.Properties.PercentView = True
                    progressBar.Properties.Maximum = 4
                    progressBar.Properties.Minimum = 0
                    progressBar.EditValue = 0
                End If
                ' Validation runs in a fixed order: the file exists, the connection string is not
                ' empty, then the database answers. Each failure logs a message and exits before
                ' any table is loaded or any connection is opened by this method.
                If Not IO.File.Exists(sourceFile) Then
                    If IsNothing(logList) = False Then logList.Items.Insert(0, "-errore: file " & sourceFile & " non trovato")
                    log &= AppHelper.PrefixWithTimestamp("-errore: file " & sourceFile & " non trovato", CallerVerifier.GetString2(-1144108132))
                    success = False
                    Exit Function
                End If
                log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143948528)), CallerVerifier.GetString2(-1144108132))
                ' In Visual Basic, comparing a Nothing string with String.Empty using = gives
                ' True. So a Nothing connection string is rejected here too.
                If connectionString = String.Empty Then
                    If IsNothing(logList) = False Then logList.Items.Insert(0, "-errore: stringa di connessione non valida")
                    log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate("-errore: stringa di connessione") & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate("non valida"), CallerVerifier.GetString2(-1144108132))
                    success = False
                    Exit Function
                End If
                ' TestConnectionString is passed False as its second argument. A failure here
                ' stops the import before any file table is read.
                If DataAccess.TestConnectionString(connectionString, False) = False Then
                    If IsNothing(logList) = False Then logList.Items.Insert(0, "-errore: il database non risponde")
                    log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate("-errore: il database non risponde"), CallerVerifier.GetString2(-1144108132))
                    success = False
                    Exit Function
                End If
                Dim newLineId As Integer
                Dim loadSector As Boolean = True
                Dim currentSiteCode As Integer = 0
                ' The settings value is read twice: once to test that it is not empty, once to
                ' parse it. Integer.Parse throws on non-numeric text, and that exception reaches
                ' the middle handler, which returns False. currentSiteCode is used only in one of
                ' the closing statements inside the transaction.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty).ToString.Length > 0 Then currentSiteCode = Integer.Parse(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty))
                ' loadSector is always True at this point, so the sector id is always queried. It
                ' is then logged before any transaction begins.
                If loadSector Then
                    sectorId = DataAccess.QueryIntWithConnectionString(CallerVerifier.GetString2(-1143948271), connectionString, 30, True)
                    If IsNothing(logList) = False Then logList.Items.Insert(0, "-settore id:" & sectorId.ToString)
                    log &= AppHelper.PrefixWithTimestamp("-settore id:" & sectorId.ToString, CallerVerifier.GetString2(-1144108132))
                End If
                sourceLines = Nothing
                targetHeaders = Nothing
                sourceLinks = Nothing
                targetLinks = Nothing
                ' This block runs only for an offer sync. It reads two tables from the file and
                ' two from the database, then works out which file rows have no counterpart in the
                ' target. With syncOffers False, sourceLines, sourceLinks, targetHeaders and
                ' targetLinks all stay Nothing.
                If syncOffers Then
                    If IsNothing(logList) = False Then logList.Items.Insert(0, "-sync offerte")
                    log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate("-sync offerte"), CallerVerifier.GetString2(-1144108132))
                    sourceLines = DataAccess2.FillTable(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947535), sourceFile, String.Empty, True)
                    ' Rows.Find below needs a primary key, and without one DataTable throws
                    ' MissingPrimaryKeyException. Setting PrimaryKey also fails if the chosen
                    ' column holds duplicates or nulls, and that failure ends the import in the
                    ' middle handler.
                    sourceLines.PrimaryKey = New DataColumn() {sourceLines.Columns(CallerVerifier.GetString2(-1144124964))}
                    sourceLinks = DataAccess2.FillTable(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947579), sourceFile, String.Empty, True)
                    sourceLinks.PrimaryKey = New DataColumn() {sourceLinks.Columns(CallerVerifier.GetString2(-1144101327))}
                    If IsNothing(logList) = False Then logList.Items.Insert(0, String.Format(TranslationModule.Translate("-offerteRighe: {0} - oldOfferteRighe: {1}"), sourceLines.Rows.Count, sourceLinks.Rows.Count))
                    log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate("-offerteRighe: {0} - oldOfferteRighe: {1}"), sourceLines.Rows.Count, sourceLinks.Rows.Count), CallerVerifier.GetString2(-1144108132))
                    If IsNothing(logList) = False Then logList.Items.Insert(0, "-recupero testate offerte")
                    log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate("-recupero testate offerte"), CallerVerifier.GetString2(-1144108132))
                    targetHeaders = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947695), connectionString)
                    targetHeaders.PrimaryKey = New DataColumn() {targetHeaders.Columns(CallerVerifier.GetString2(-1144124964))}
                    targetLinks = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947739), connectionString)
                    targetLinks.PrimaryKey = New DataColumn() {targetLinks.Columns(CallerVerifier.GetString2(-1144101327))}
                    If IsNothing(logList) = False Then logList.Items.Insert(0, String.Format(TranslationModule.Translate("-offerteRighe: {0} - oldOfferteRighe: {1}"), targetHeaders.Rows.Count, targetLinks.Rows.Count))
                    log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate("-offerteRighe: {0} - oldOfferteRighe: {1}"), targetHeaders.Rows.Count, targetLinks.Rows.Count), CallerVerifier.GetString2(-1144108132))
                    If IsNothing(logList) = False Then logList.Items.Insert(0, String.Format(TranslationModule.Translate("-offerteRighe da inserire: {0}"), sourceLines.Rows.Count))
                    log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate("-offerteRighe da inserire: {0}"), sourceLines.Rows.Count), CallerVerifier.GetString2(-1144108132))
                    ' Rows are matched on one column but recorded by a different one. For example,
                    ' if sourceLines has keys A, B and C and targetHeaders contains only A,
                    ' offerHeaderIds receives the id-column values of the B and C rows. CInt
                    ' throws if that id is DBNull.
                    For Each sourceRow In sourceLines.Rows
                        foundRow = targetHeaders.Rows.Find(sourceRow(CallerVerifier.GetString2(-1144124964)))
                        If foundRow Is Nothing Then offerHeaderIds.Add(CInt(sourceRow(CallerVerifier.GetString2(-1144101327))))
                    Next
                    If IsNothing(logList) = False Then logList.Items.Insert(0, String.Format(TranslationModule.Translate("-offerteTestate da inserire: {0}"), offerHeaderIds.Count))
                    log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate("-offerteTestate da inserire: {0}"), offerHeaderIds.Count), CallerVerifier.GetString2(-1144108132))
                End If
                ' DoEvents lets the list box and progress bar repaint between the long file reads,
                ' because all this work runs on the UI thread.
                Application.DoEvents()
                Dim masterCode As Integer = 0
                ' The first call, with a default, guards the second call, which has none. That
                ' second read only runs when the key holds text. An unset key leaves masterCode at
                ' 0, and that number is spliced into the next two queries.
                If DataAccess.SettingsKey.GetValue("codiceMasterUsedForSync", String.Empty) <> String.Empty Then masterCode = Integer.Parse(DataAccess.SettingsKey.GetValue("codiceMasterUsedForSync"))
                If IsNothing(logList) = False Then logList.Items.Insert(0, "-codiceMasterUsedForSync: " & masterCode.ToString)
                log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate("-codiceMasterUsedForSync: ") & masterCode.ToString, CallerVerifier.GetString2(-1144108132))
                sqlHead = CallerVerifier.GetString2(-1143963434) & masterCode.ToString & CallerVerifier.GetString2(-1144100262)
                ' secondHeaders and secondDetails come from queries that include masterCode.
                ' firstHeaders and firstDetails use fixed query text. Each table is keyed on the
                ' same id column, so a duplicate id in the file fails the load instead of being
                ' inserted twice.
                secondHeaders = DataAccess2.FillTable(sqlHead, CallerVerifier.GetString2(-1144829984), sourceFile, String.Empty, True)
                secondHeaders.PrimaryKey = New DataColumn() {secondHeaders.Columns(CallerVerifier.GetString2(-1144101327))}
                If IsNothing(logList) = False Then logList.Items.Insert(0, "-tabella sync rows:" & secondHeaders.Rows.Count.ToString)
                ' The bar's maximum is still 4, so these direct assignments move it between 75%
                ' and 100%. The values are not cumulative; each one marks a load that has just
                ' finished.
                If IsNothing(progressBar) = False Then progressBar.EditValue = 3
                Application.DoEvents()
                sqlHead = CallerVerifier.GetString2(-1143963601) & masterCode.ToString & CallerVerifier.GetString2(-1144100262)
                secondDetails = DataAccess2.FillTable(sqlHead, CallerVerifier.GetString2(-1144746991), sourceFile, String.Empty, True)
                secondDetails.PrimaryKey = New DataColumn() {secondDetails.Columns(CallerVerifier.GetString2(-1144101327))}
                If IsNothing(logList) = False Then logList.Items.Insert(0, "-tabella documentiTestate rows:" & secondDetails.Rows.Count.ToString)
                If IsNothing(progressBar) = False Then progressBar.EditValue = 4
                Application.DoEvents()
                sqlHead = CallerVerifier.GetString2(-1143962653)
                firstHeaders = DataAccess2.FillTable(sqlHead, CallerVerifier.GetString2(-1144397312), sourceFile, String.Empty, True)
                firstHeaders.PrimaryKey = New DataColumn() {firstHeaders.Columns(CallerVerifier.GetString2(-1144101327))}
                If IsNothing(logList) = False Then logList.Items.Insert(0, "-tabella articoli rows:" & firstHeaders.Rows.Count.ToString)
                If IsNothing(progressBar) = False Then progressBar.EditValue = 3
                Application.DoEvents()
                sqlHead = CallerVerifier.GetString2(-1143962722)
                firstDetails = DataAccess2.FillTable(sqlHead, CallerVerifier.GetString2(-1144746991), sourceFile, String.Empty, True)
                firstDetails.PrimaryKey = New DataColumn() {firstDetails.Columns(CallerVerifier.GetString2(-1144101327))}
                If IsNothing(logList) = False Then logList.Items.Insert(0, "-tabella movimentiTestate rows:" & firstDetails.Rows.Count.ToString)
                If IsNothing(progressBar) = False Then progressBar.EditValue = 4
                Application.DoEvents()
                ' From this point until commit, every statement, including those made inside
                ' FindOrAddRecord and FindOrAddRecordWithKey, goes through cmd. cmd is bound to
                ' this connection and transaction. SqlClient refuses to run a command on a
                ' connection with a pending local transaction unless the command's Transaction is
                ' set, which is why both properties are assigned together.
                connection = New SqlConnection(connectionString)
                cmd = New SqlCommand
                ' CommandTimeout is in seconds and applies to every statement run through cmd,
                ' including the identity queries after each insert.
                cmd.CommandTimeout = 100
                If connection.State = ConnectionState.Open Then connection.Close()
                If connection.State = ConnectionState.Closed Then connection.Open()
                transaction = connection.BeginTransaction(IsolationLevel.ReadUncommitted)
                cmd.Connection = connection
                cmd.Transaction = transaction
                ' The inner handler covers everything done with the open transaction. Any
                ' exception here rolls back if the transaction is still active, and the Finally
                ' below closes the connection on every exit path, including Exit Function.
                Try
                    If syncOffers Then
                        If IsNothing(logList) = False Then logList.Items.Insert(0, "-offerti da elaborare:" & offerHeaderIds.Count.ToString)
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate("-offerti da elaborare:") & offerHeaderIds.Count.ToString, CallerVerifier.GetString2(-1144108132))
                        ' For phase 1 the bar is reset so that each entry in offerHeaderIds
                        ' advances it by one step.
                        If IsNothing(progressBar) = False Then
                            progressBar.Properties.Step = 1
                            progressBar.Properties.PercentView = True
                            progressBar.Properties.Maximum = offerHeaderIds.Count
                            progressBar.Properties.Minimum = 0
                            progressBar.EditValue = 0
                        End If
                        ' Phase 1 creates the missing records, one per entry in offerHeaderIds.
                        ' For each one it inserts a copy built from the file row, then its lines,
                        ' and records the new identities for phases 2 and 3.
                        For offerIndex = 0 To offerHeaderIds.Count - 1
                            If IsNothing(progressBar) = False Then progressBar.PerformStep()
                            If IsNothing(logList) = False Then logList.Items.Insert(0, String.Format(TranslationModule.Translate("--offerta id {0}-insert testata"), offerHeaderIds(offerIndex)))
                            log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate("--offerta id {0}-insert testata"), offerHeaderIds(offerIndex)), CallerVerifier.GetString2(-1144108132))
                            ' The query is built by splicing the id into fixed text. Only the
                            ' first returned row is used, and an empty or missing result takes the
                            ' else branch, which stores 0 for this position.
                            sql = CallerVerifier.GetString2(-1143962223) & offerHeaderIds(offerIndex) & CallerVerifier.GetString2(-1144100262)
                            offerTable = DataAccess2.FillTable(sql, CallerVerifier.GetString2(-1144368560), sourceFile, String.Empty, True)
                            If offerTable IsNot Nothing AndAlso offerTable.Rows.Count > 0 Then
                                offerTable.PrimaryKey = New DataColumn() {offerTable.Columns(CallerVerifier.GetString2(-1144101327))}
                                sourceRow = offerTable.Rows(0)
                                ' sqlHead starts from a fixed column prefix, and sqlValues starts
                                ' with a formatted date and an escaped text value. Each Append
                                ' call below is given the source value, the target column name,
                                ' sqlHead and sqlValues. The two strings are then joined with
                                ' fixed text into one insert, so the column order and value order
                                ' are built up in the same sequence.
                                sqlHead = CallerVerifier.GetString2(-1143962292)
                                sqlValues = AppHelper.FormatQuotedDate(CStr(sourceRow(CallerVerifier.GetString2(-1144232891)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.WrapAndEscapeText(CStr(sourceRow(CallerVerifier.GetString2(-1144102463))), False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144333463)), CallerVerifier.GetString2(-1143962355), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144105847)), CallerVerifier.GetString2(-1142996912), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144339634)), CallerVerifier.GetString2(-1142996615), sqlHead, sqlValues)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144333234)), CallerVerifier.GetString2(-1142996948), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144181363)), CallerVerifier.GetString2(-1142996988), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144328619)), CallerVerifier.GetString2(-1143962349), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144181346)), CallerVerifier.GetString2(-1142996483), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1143961873)), CallerVerifier.GetString2(-1143961869), sqlHead, sqlValues)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144328739)), CallerVerifier.GetString2(-1143961915), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144181396)), CallerVerifier.GetString2(-1142996567), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144339952)), CallerVerifier.GetString2(-1142996667), sqlHead, sqlValues)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144216597)), CallerVerifier.GetString2(-1143768971), sqlHead, sqlValues)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1143961903)), CallerVerifier.GetString2(-1143961947), sqlHead, sqlValues)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1143635855)), CallerVerifier.GetString2(-1143961969), sqlHead, sqlValues)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143961959)), CallerVerifier.GetString2(-1143961961), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144237197)), CallerVerifier.GetString2(-1144495361), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1143962013), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1142982715)), CallerVerifier.GetString2(-1144355741), sqlHead, sqlValues)
                                AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143961997)), CallerVerifier.GetString2(-1143962048), sqlHead, sqlValues)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144223682)), CallerVerifier.GetString2(-1143962069), sqlHead, sqlValues)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143962053)), CallerVerifier.GetString2(-1143962097), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144909681)), CallerVerifier.GetString2(-1142996674), sqlHead, sqlValues)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144293758)), CallerVerifier.GetString2(-1142996713), sqlHead, sqlValues)
                                AppHelper.AppendQuotedField(sourceRow(CallerVerifier.GetString2(-1144148117)), CallerVerifier.GetString2(-1143962095), sqlHead, sqlValues)
                                AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144148102)), CallerVerifier.GetString2(-1143961626), sqlHead, sqlValues)
                                AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144148107)), CallerVerifier.GetString2(-1143961609), sqlHead, sqlValues)
                                AppHelper.AppendBooleanField(sourceRow(CallerVerifier.GetString2(-1144227334)), CallerVerifier.GetString2(-1143021867), sqlHead, sqlValues)
                                AppHelper.AppendBooleanField(sourceRow(CallerVerifier.GetString2(-1144913848)), CallerVerifier.GetString2(-1143961657), sqlHead, sqlValues)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144475685)), CallerVerifier.GetString2(-1143961644), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144231516)), CallerVerifier.GetString2(-1143961677), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), sqlHead, sqlValues)
                                AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), sqlHead, sqlValues)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144364389)), CallerVerifier.GetString2(-1142985599), sqlHead, sqlValues)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144911170)), CallerVerifier.GetString2(-1142996599), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144238201)), CallerVerifier.GetString2(-1143028051), sqlHead, sqlValues)
                                AppHelper.AppendBooleanField(sourceRow(CallerVerifier.GetString2(-1144913825)), CallerVerifier.GetString2(-1143961735), sqlHead, sqlValues)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144117435)), CallerVerifier.GetString2(-1143961791), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144333513)), CallerVerifier.GetString2(-1143961774), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144333447)), CallerVerifier.GetString2(-1143961824), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144123361)), CallerVerifier.GetString2(-1143961802), sqlHead, sqlValues)
                                AppHelper.AppendBooleanField(sourceRow(CallerVerifier.GetString2(-1143372764)), CallerVerifier.GetString2(-1143839971), sqlHead, sqlValues)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144904570)), CallerVerifier.GetString2(-1142994111), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143961850)), CallerVerifier.GetString2(-1143961833), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendQuotedField(sourceRow(CallerVerifier.GetString2(-1143961370)), CallerVerifier.GetString2(-1143961357), sqlHead, sqlValues)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144397672)), CallerVerifier.GetString2(-1143961394), sqlHead, sqlValues)
                                AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143016839)), CallerVerifier.GetString2(-1143961383), sqlHead, sqlValues)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143016827)), CallerVerifier.GetString2(-1143961388), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144105421)), CallerVerifier.GetString2(-1144699272), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendBooleanField(sourceRow(CallerVerifier.GetString2(-1143961433)), CallerVerifier.GetString2(-1143961422), sqlHead, sqlValues)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143961469)), CallerVerifier.GetString2(-1143961452), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144228118)), CallerVerifier.GetString2(-1143961485), sqlHead, sqlValues)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143961536)), CallerVerifier.GetString2(-1143961508), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143961554)), CallerVerifier.GetString2(-1143961538), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143961588)), CallerVerifier.GetString2(-1143961582), sqlHead, sqlValues)
                                AppHelper.AppendQuotedField(sourceRow(CallerVerifier.GetString2(-1143363301)), CallerVerifier.GetString2(-1143961114), sqlHead, sqlValues)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143961100)), CallerVerifier.GetString2(-1143961121), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144390225)), CallerVerifier.GetString2(-1142996265), sqlHead, sqlValues)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144390300)), CallerVerifier.GetString2(-1142996346), sqlHead, sqlValues)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144390087)), CallerVerifier.GetString2(-1143961184), sqlHead, sqlValues)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144651672)), CallerVerifier.GetString2(-1143961161), sqlHead, sqlValues)
                                AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144651706)), CallerVerifier.GetString2(-1143961210), sqlHead, sqlValues)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143961195)), CallerVerifier.GetString2(-1143961224), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143961279)), CallerVerifier.GetString2(-1143961260), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143759855)), CallerVerifier.GetString2(-1143961283), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143961343)), CallerVerifier.GetString2(-1143961315), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143960849)), CallerVerifier.GetString2(-1143960837), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143960843)), CallerVerifier.GetString2(-1143960895), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144647558)), CallerVerifier.GetString2(-1143960877), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144207338)), CallerVerifier.GetString2(-1143960927), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143960912)), CallerVerifier.GetString2(-1143960954), sqlHead, sqlValues, True, False, False)
                                AppHelper.AppendBooleanField(sourceRow(CallerVerifier.GetString2(-1144226110)), CallerVerifier.GetString2(-1143960982), sqlHead, sqlValues)
                                ' The finished column list and value list are wrapped into one
                                ' statement. It is executed as literal text, with no command
                                ' parameters.
                                sql = sqlHead & CallerVerifier.GetString2(-1144495455) & sqlValues & CallerVerifier.GetString2(-1144100262)
                                ' The insert and the identity query run on the same command and
                                ' session, so the scalar returns the identity this insert
                                ' produced. A failure in either sets newOfferId to 0 and logs it.
                                ' It does not abort, so later rows that need this record are the
                                ' ones that stop the import.
                                Try
                                    cmd.CommandText = sql
                                    cmd.ExecuteNonQuery()
                                    cmd.CommandText = CallerVerifier.GetString2(-1144203384)
                                    newOfferId = CInt(cmd.ExecuteScalar())
                                Catch ex As Exception
                                    newOfferId = 0
                                    If IsNothing(logList) = False Then logList.Items.Insert(0, "-errore 1 - " & sourceRow(CallerVerifier.GetString2(-1144124964)) & ex.Message.ToString)
                                    log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143961063)) & CallerVerifier.GetString2(-1144118488) & sourceRow(CallerVerifier.GetString2(-1144124964)) & ex.Message.ToString, CallerVerifier.GetString2(-1144108132))
                                End Try
                                ' Only a positive identity counts as success. The new id is
                                ' recorded at the same position as its file id, and the record's
                                ' lines are then copied under it.
                                If newOfferId > 0 Then
                                    newHeaderIds.Add(newOfferId)
                                    If IsNothing(logList) = False Then logList.Items.Insert(0, String.Format(TranslationModule.Translate("--inserita nuova testata offerta con id:{0}"), sourceRow(CallerVerifier.GetString2(-1144124964))))
                                    log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate("--inserita nuova testata offerta con id:{0}"), sourceRow(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                    ' Lines are selected by the file-side id of the source row.
                                    ' Their inserts use the new identity, so every copied line
                                    ' hangs under the record just created.
                                    sql = CallerVerifier.GetString2(-1143960715) & sourceRow(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)
                                    offerLines = DataAccess2.FillTable(sql, CallerVerifier.GetString2(-1143960522), sourceFile, String.Empty, True)
                                    If offerLines IsNot Nothing Then
                                        For Each lineRow In offerLines.Rows
                                            sqlHead = CallerVerifier.GetString2(-1142994092)
                                            ' Both required line columns must hold a value. A
                                            ' missing one sets aborted and leaves only this line
                                            ' loop. The remaining offers are still processed, but
                                            ' aborted stays True, so phases 2 and 3 are skipped
                                            ' and the work is rolled back.
                                            If AppHelper.IsNullOrEmptyValue(lineRow(CallerVerifier.GetString2(-1144123753))) Or AppHelper.IsNullOrEmptyValue(lineRow(CallerVerifier.GetString2(-1144117404))) Then
                                                If IsNothing(logList) = False Then logList.Items.Insert(0, String.Format(TranslationModule.Translate("--errore codart not found offerta: {0}"), sourceRow(CallerVerifier.GetString2(-1144124964))))
                                                log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate("--errore codart not found offerta: {0}"), sourceRow(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                                aborted = True
                                                Exit For
                                            End If
                                            ' The value list starts with the new parent identity
                                            ' followed by the two required escaped text values.
                                            ' The optional columns are appended after them.
                                            sqlValues = newOfferId & CallerVerifier.GetString2(-1144066343) & AppHelper.WrapAndEscapeText(CStr(lineRow(CallerVerifier.GetString2(-1144123753))), False) & CallerVerifier.GetString2(-1144066343) & AppHelper.WrapAndEscapeText(CStr(lineRow(CallerVerifier.GetString2(-1144117404))), False)
                                            AppHelper.AppendFieldToLists(lineRow(CallerVerifier.GetString2(-1144117424)), CallerVerifier.GetString2(-1143960139), sqlHead, sqlValues, True, False, False)
                                            AppHelper.AppendFieldToLists(lineRow(CallerVerifier.GetString2(-1144117386)), CallerVerifier.GetString2(-1143960186), sqlHead, sqlValues, True, False, False)
                                            AppHelper.AppendFieldToLists(lineRow(CallerVerifier.GetString2(-1144117398)), CallerVerifier.GetString2(-1142993681), sqlHead, sqlValues, True, False, False)
                                            AppHelper.AppendFieldToLists(lineRow(CallerVerifier.GetString2(-1144117435)), CallerVerifier.GetString2(-1143961791), sqlHead, sqlValues, True, False, False)
                                            AppHelper.AppendFieldIfNotEmpty(lineRow(CallerVerifier.GetString2(-1144390225)), CallerVerifier.GetString2(-1142996265), sqlHead, sqlValues)
                                            AppHelper.AppendFieldIfNotEmpty(lineRow(CallerVerifier.GetString2(-1144390300)), CallerVerifier.GetString2(-1142996346), sqlHead, sqlValues)
                                            AppHelper.AppendFieldToLists(lineRow(CallerVerifier.GetString2(-1144098548)), CallerVerifier.GetString2(-1142993713), sqlHead, sqlValues, True, False, False)
                                            AppHelper.AppendFieldToLists(lineRow(CallerVerifier.GetString2(-1144118496)), CallerVerifier.GetString2(-1142993704), sqlHead, sqlValues, True, False, False)
                                            AppHelper.AppendFieldToLists(lineRow(CallerVerifier.GetString2(-1143961343)), CallerVerifier.GetString2(-1143961315), sqlHead, sqlValues, True, False, False)
                                            ' There are three cases for the lookup column. If both
                                            ' source columns are null, the fixed default value is
                                            ' used. If only the child value is present, it is
                                            ' resolved under that same default parent. If the
                                            ' parent value is present, the parent is found or
                                            ' added first, and its result becomes the key for
                                            ' finding or adding the child. Both helpers run on
                                            ' cmd, so anything they add is rolled back with
                                            ' everything else.
                                            If lineRow(CallerVerifier.GetString2(-1144117347)) Is DBNull.Value Then
                                                If lineRow(CallerVerifier.GetString2(-1144181384)) IsNot DBNull.Value Then
                                                    lookupId = FindOrAddRecordWithKey(cmd, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), CStr(lineRow(CallerVerifier.GetString2(-1144181384))), CallerVerifier.GetString2(-1144117347), CallerVerifier.GetString2(-1144224437), 40, CallerVerifier.GetString2(-1144234784), String.Empty)
                                                Else
                                                    lookupId = CallerVerifier.GetString2(-1144224437)
                                                End If
                                            Else
                                                parentLookupId = FindOrAddRecord(cmd, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), CStr(lineRow(CallerVerifier.GetString2(-1144117347))), 40, CallerVerifier.GetString2(-1144118350), String.Empty)
                                                lookupId = FindOrAddRecordWithKey(cmd, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), CStr(lineRow(CallerVerifier.GetString2(-1144181384))), CallerVerifier.GetString2(-1144117347), parentLookupId, 40, CallerVerifier.GetString2(-1144234784), String.Empty)
                                            End If
                                            ' When the lookup ends at the fixed default value,
                                            ' whether assigned directly or returned by the helper,
                                            ' the column is left out of the insert altogether.
                                            If lookupId <> CallerVerifier.GetString2(-1144224437) Then AppHelper.AppendFieldIfNotEmpty(lookupId, CallerVerifier.GetString2(-1142993665), sqlHead, sqlValues)
                                            sql = sqlHead & CallerVerifier.GetString2(-1144495455) & sqlValues & CallerVerifier.GetString2(-1144100262)
                                            ' A failed line insert is logged with both the line
                                            ' and the record it belongs to. It sets aborted and
                                            ' stops this record's remaining lines.
                                            Try
                                                cmd.CommandText = sql
                                                cmd.ExecuteNonQuery()
                                                If IsNothing(logList) = False Then logList.Items.Insert(0, String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960213)), lineRow(CallerVerifier.GetString2(-1144117404))))
                                                log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960213)), lineRow(CallerVerifier.GetString2(-1144117404))), CallerVerifier.GetString2(-1144108132))
                                            Catch ex As Exception
                                                If IsNothing(logList) = False Then logList.Items.Insert(0, String.Format(TranslationModule.Translate("-errore 2 - articolo:{0}--{1}"), lineRow(CallerVerifier.GetString2(-1144117404)), sourceRow(CallerVerifier.GetString2(-1144124964))))
                                                log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate("-errore 2 - articolo:{0}--{1}"), lineRow(CallerVerifier.GetString2(-1144117404)), sourceRow(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                                aborted = True
                                                Exit For
                                            End Try
                                            ' This identity query is outside the Try. If it
                                            ' throws, the exception reaches the inner handler,
                                            ' which rolls back the whole import.
                                            cmd.CommandText = CallerVerifier.GetString2(-1144203384)
                                            newLineId = CInt(cmd.ExecuteScalar())
                                            ' The file line id and the new line id are appended
                                            ' together, keeping the two lists aligned for phase 3.
                                            sourceLineIds.Add(CInt(lineRow(CallerVerifier.GetString2(-1144101327))))
                                            newLineIds.Add(newLineId)
                                            ' After each line, an update is issued that carries
                                            ' the new line id and the new parent id.
                                            ' DataAccess.IsDirty chooses between two fixed
                                            ' fragments of its text.
                                            sql = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & newLineId.ToString & CallerVerifier.GetString2(-1144132016) & newOfferId.ToString & CallerVerifier.GetString2(-1144100262)
                                            cmd.CommandText = sql
                                            cmd.ExecuteNonQuery()
                                        Next
                                        offerLines.Dispose()
                                    End If
                                Else
                                    ' The insert failed, so 0 is stored to keep newHeaderIds
                                    ' aligned with offerHeaderIds. Phase 2 rows pointing here will
                                    ' then abort.
                                    newHeaderIds.Add(0)
                                    If IsNothing(logList) = False Then logList.Items.Insert(0, "-errore 1 - " & sourceRow(CallerVerifier.GetString2(-1144124964)))
                                    log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143961063)) & CallerVerifier.GetString2(-1144118488) & sourceRow(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                                End If
                            Else
                                ' No row came back for this id, so 0 is stored for the same
                                ' alignment reason and the failure is logged with the id.
                                newHeaderIds.Add(0)
                                If IsNothing(logList) = False Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143959849) & offerHeaderIds(offerIndex))
                                log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959940)) & CallerVerifier.GetString2(-1144118488) & offerHeaderIds(offerIndex), CallerVerifier.GetString2(-1144108132))
                            End If
                        Next
                        If IsNothing(logList) = False Then logList.Items.Insert(0, "-offerte righe")
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate("-offerte righe"), CallerVerifier.GetString2(-1144108132))
                    End If
                    ' Phase 2 runs only if nothing has aborted. It copies every firstHeaders row,
                    ' resolving its reference through the phase 1 results or through
                    ' LookupLinkedIds.
                    If Not aborted Then
                        If IsNothing(progressBar) = False Then
                            progressBar.Properties.Step = 1
                            progressBar.Properties.PercentView = True
                            progressBar.Properties.Maximum = firstHeaders.Rows.Count
                            progressBar.Properties.Minimum = 0
                            progressBar.EditValue = 0
                        End If
                        If IsNothing(logList) = False Then logList.Items.Insert(0, "-offerteTestate")
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate("-offerteTestate"), CallerVerifier.GetString2(-1144108132))
                        For Each sourceRow In firstHeaders.Rows
                            If IsNothing(progressBar) = False Then progressBar.PerformStep()
                            Application.DoEvents()
                            sqlHead = CallerVerifier.GetString2(-1143959675)
                            ' Resolution example: with offerHeaderIds = [17, 42] and newHeaderIds
                            ' = [905, 0], a row referring to 17 links to 905. A row referring to
                            ' 42 gets 0 and aborts. A row referring to 99 is passed to
                            ' LookupLinkedIds together with sourceLinks and targetHeaders.
                            index = offerHeaderIds.IndexOf(CInt(sourceRow(CallerVerifier.GetString2(-1144216835))))
                            If index > -1 Then
                                linkedHeaderId = newHeaderIds(index)
                            Else
                                LookupLinkedIds(sourceLinks, targetHeaders, CInt(sourceRow(CallerVerifier.GetString2(-1144216835))), linkedHeaderId, linkedRowId)
                            End If
                            ' A zero link means the parent cannot be resolved. The row is logged,
                            ' aborted is set and phase 2 stops, so nothing from this import is
                            ' kept.
                            If linkedHeaderId = 0 Then
                                If IsNothing(logList) = False Then logList.Items.Insert(0, "-errore 2 - offerta: " & sourceRow(CallerVerifier.GetString2(-1144216835)))
                                log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate("-errore 2 - offerta: ") & sourceRow(CallerVerifier.GetString2(-1144216835)), CallerVerifier.GetString2(-1144108132))
                                aborted = True
                                Exit For
                            End If
                            ' Both lists stay free of duplicates: a value is added only if
                            ' Contains returns False. accountIds therefore ends up holding each
                            ' distinct linked id once.
                            If Not processedHeaderIds.Contains(CInt(sourceRow(CallerVerifier.GetString2(-1144118778)))) Then processedHeaderIds.Add(CInt(sourceRow(CallerVerifier.GetString2(-1144118778))))
                            If Not accountIds.Contains(linkedHeaderId) Then accountIds.Add(linkedHeaderId)
                            ' The leading values are placed by position and joined with fixed
                            ' separators. CStr on a DBNull date throws InvalidCastException, which
                            ' rolls back the whole import.
                            sqlValues = AppHelper.FormatQuotedDate(CStr(sourceRow(CallerVerifier.GetString2(-1144104745)))) & CallerVerifier.GetString2(-1144185606) & sourceRow(CallerVerifier.GetString2(-1144118301)) & CallerVerifier.GetString2(-1144016215) & linkedHeaderId & CallerVerifier.GetString2(-1144066343) & sourceRow(CallerVerifier.GetString2(-1144118778)) & CallerVerifier.GetString2(-1144185606) & sourceRow(CallerVerifier.GetString2(-1144104207)) & CallerVerifier.GetString2(-1144101247)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144839398)), CallerVerifier.GetString2(-1143959309), sqlHead, sqlValues)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144123118)), CallerVerifier.GetString2(-1144488434), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144396810)), CallerVerifier.GetString2(-1143959359), sqlHead, sqlValues)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143362857)), CallerVerifier.GetString2(-1143959343), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143362874)), CallerVerifier.GetString2(-1143959392), sqlHead, sqlValues)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144204718)), CallerVerifier.GetString2(-1143599377), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144204735)), CallerVerifier.GetString2(-1143515646), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendQuotedField(sourceRow(CallerVerifier.GetString2(-1143363301)), CallerVerifier.GetString2(-1143961114), sqlHead, sqlValues)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143363291)), CallerVerifier.GetString2(-1144016224), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), sqlHead, sqlValues)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144207338)), CallerVerifier.GetString2(-1143960927), sqlHead, sqlValues, True, False, False)
                            sql = sqlHead & CallerVerifier.GetString2(-1144495455) & sqlValues & CallerVerifier.GetString2(-1144100262)
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            ' This identity query uses different fixed text from the one in phase
                            ' 1. A result of 0 or less skips the child rows without aborting.
                            cmd.CommandText = CallerVerifier.GetString2(-1144202308)
                            newDocumentId = CInt(cmd.ExecuteScalar())
                            If newDocumentId > 0 Then
                                insertedHeaderIds.Add(CInt(sourceRow(CallerVerifier.GetString2(-1144101327))))
                                ' Setting RowFilter changes the shared DefaultView of
                                ' firstDetails. ToTable takes a copy of the matching rows, so the
                                ' loop below runs over a fixed snapshot for this parent only.
                                view = firstDetails.DefaultView
                                view.RowFilter = CallerVerifier.GetString2(-1144837497) & sourceRow(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)
                                Dim scheduleRows As DataTable = view.ToTable
                                For Each scheduleRow In scheduleRows.Rows
                                    sqlHead = CallerVerifier.GetString2(-1143959369)
                                    ' Each child row is written with the new parent identity
                                    ' first, then two positional values, the second passed through
                                    ' NormalizeDecimalPoint. The optional columns follow.
                                    sqlValues = newDocumentId.ToString & CallerVerifier.GetString2(-1144066343) & scheduleRow(CallerVerifier.GetString2(-1144824569)) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(scheduleRow(CallerVerifier.GetString2(-1144010669))))
                                    AppHelper.AppendFieldIfNotEmpty(scheduleRow(CallerVerifier.GetString2(-1144223682)), CallerVerifier.GetString2(-1143962069), sqlHead, sqlValues)
                                    AppHelper.AppendFieldToLists(scheduleRow(CallerVerifier.GetString2(-1144835394)), CallerVerifier.GetString2(-1143959483), sqlHead, sqlValues, True, False, False)
                                    AppHelper.AppendQuotedField(scheduleRow(CallerVerifier.GetString2(-1144835453)), CallerVerifier.GetString2(-1143959512), sqlHead, sqlValues)
                                    AppHelper.AppendFieldToLists(scheduleRow(CallerVerifier.GetString2(-1144123118)), CallerVerifier.GetString2(-1144488434), sqlHead, sqlValues, True, False, False)
                                    AppHelper.AppendDecimalField(scheduleRow(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), sqlHead, sqlValues)
                                    AppHelper.AppendDecimalField(scheduleRow(CallerVerifier.GetString2(-1143362857)), CallerVerifier.GetString2(-1143959343), sqlHead, sqlValues)
                                    AppHelper.AppendFieldToLists(scheduleRow(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), sqlHead, sqlValues, True, False, False)
                                    AppHelper.AppendFieldToLists(scheduleRow(CallerVerifier.GetString2(-1143363291)), CallerVerifier.GetString2(-1144016224), sqlHead, sqlValues, True, False, False)
                                    AppHelper.AppendQuotedField(scheduleRow(CallerVerifier.GetString2(-1143363301)), CallerVerifier.GetString2(-1143961114), sqlHead, sqlValues)
                                    AppHelper.AppendFieldIfNotEmpty(scheduleRow(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), sqlHead, sqlValues)
                                    AppHelper.AppendFieldIfNotEmpty(scheduleRow(CallerVerifier.GetString2(-1144454629)), CallerVerifier.GetString2(-1143959503), sqlHead, sqlValues)
                                    sql = sqlHead & CallerVerifier.GetString2(-1144495455) & sqlValues & CallerVerifier.GetString2(-1144100262)
                                    cmd.CommandText = sql
                                    cmd.ExecuteNonQuery()
                                Next
                                If aborted Then
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                    ' If phase 1 or 2 aborted, the rollback happens here and phase 3 is skipped.
                    ' The second abort check further down guards its own rollback, because this
                    ' one has already ended the transaction.
                    If aborted Then
                        transaction.Rollback()
                        If IsNothing(logList) = False Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143959540))
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959540)), CallerVerifier.GetString2(-1144108132))
                        success = False
                    Else
                        ' Nothing is permanent yet. These messages only report that the statements
                        ' so far ran inside the open transaction.
                        If IsNothing(logList) = False Then logList.Items.Insert(0, "-comando eseguito anteprima")
                        If IsNothing(logList) = False Then logList.Items.Insert(0, "-comando modificato eseguito anteprima")
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate("-comando modificato eseguito anteprima"), CallerVerifier.GetString2(-1144108132))
                    End If
                    ' Phase 3 copies the secondHeaders rows and their detail rows. The bar
                    ' restarts with one step per row.
                    If Not aborted Then
                        If IsNothing(progressBar) = False Then
                            progressBar.Properties.Step = 1
                            progressBar.Properties.PercentView = True
                            progressBar.Properties.Maximum = secondHeaders.Rows.Count
                            progressBar.Properties.Minimum = 0
                            progressBar.EditValue = 0
                        End If
                        If IsNothing(logList) = False Then logList.Items.Insert(0, "-documentiRighe")
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate("-documentiRighe"), CallerVerifier.GetString2(-1144108132))
                        For Each sourceRow In secondHeaders.Rows
                            If IsNothing(progressBar) = False Then progressBar.PerformStep()
                            Application.DoEvents()
                            sqlHead = CallerVerifier.GetString2(-1143958842)
                            ' With syncOffers set, a reference to a record created in phase 1
                            ' takes its new identity. Its line reference must then also appear in
                            ' sourceLineIds, or the row aborts without a log message. Other
                            ' references go through LookupLinkedIds, and a zero result aborts with
                            ' a message.
                            If syncOffers Then
                                index = offerHeaderIds.IndexOf(CInt(sourceRow(CallerVerifier.GetString2(-1144216835))))
                                If index > -1 Then
                                    linkedHeaderId = newHeaderIds(index)
                                    index = sourceLineIds.IndexOf(CInt(sourceRow(CallerVerifier.GetString2(-1143775879))))
                                    If index > -1 Then
                                        linkedRowId = newLineIds(index)
                                    Else
                                        linkedRowId = 0
                                        aborted = True
                                        Exit For
                                    End If
                                Else
                                    LookupLinkedIds(sourceLinks, targetHeaders, CInt(sourceRow(CallerVerifier.GetString2(-1144216835))), linkedHeaderId, linkedRowId)
                                    If linkedHeaderId = 0 Then
                                        If IsNothing(logList) = False Then logList.Items.Insert(0, "-errore 2 - offerta: " & sourceRow(CallerVerifier.GetString2(-1144216835)))
                                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate("-errore 2 - offerta: ") & sourceRow(CallerVerifier.GetString2(-1144216835)), CallerVerifier.GetString2(-1144108132))
                                        aborted = True
                                        Exit For
                                    End If
                                End If
                            Else
                                ' Without syncOffers, both reference ids are copied from the file
                                ' as they are, on the assumption that the target already uses the
                                ' same ids.
                                linkedHeaderId = CInt(sourceRow(CallerVerifier.GetString2(-1144216835)))
                                linkedRowId = CInt(sourceRow(CallerVerifier.GetString2(-1143775879)))
                            End If
                            If Not processedDocumentIds.Contains(CInt(sourceRow(CallerVerifier.GetString2(-1144118778)))) Then processedDocumentIds.Add(CInt(sourceRow(CallerVerifier.GetString2(-1144118778))))
                            If Not accountIds.Contains(linkedHeaderId) Then accountIds.Add(linkedHeaderId)
                            ' IIf evaluates both branches and returns Object. When linkedRowId is
                            ' 0, the fixed text constant goes into the value list instead of the
                            ' number. For example, a row with line id 0 gets that constant, and a
                            ' row with line id 312 gets "312".
                            sqlValues = AppHelper.FormatQuotedDate(CStr(sourceRow(CallerVerifier.GetString2(-1144104745)))) & CallerVerifier.GetString2(-1144185606) & sourceRow(CallerVerifier.GetString2(-1144118301)) & CallerVerifier.GetString2(-1144016215) & linkedHeaderId & CallerVerifier.GetString2(-1144066343) & IIf(linkedRowId = 0, CallerVerifier.GetString2(-1144224437), linkedRowId) & CallerVerifier.GetString2(-1144066343) & sourceRow(CallerVerifier.GetString2(-1144118778)) & CallerVerifier.GetString2(-1144185606) & sourceRow(CallerVerifier.GetString2(-1144104207)) & CallerVerifier.GetString2(-1144101247)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144105497)), CallerVerifier.GetString2(-1143958940), sqlHead, sqlValues)
                            ' The snapshot is taken after only the leading fields have been
                            ' written. An error report shows the start of the failing row, not its
                            ' full value list.
                            lastValues = sqlValues
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144355584)), CallerVerifier.GetString2(-1143958966), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144355564)), CallerVerifier.GetString2(-1143958948), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144123118)), CallerVerifier.GetString2(-1144488434), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144853197)), CallerVerifier.GetString2(-1143049498), sqlHead, sqlValues)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144112021)), CallerVerifier.GetString2(-1144295491), sqlHead, sqlValues)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144127272)), CallerVerifier.GetString2(-1143959003), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144109908)), CallerVerifier.GetString2(-1143959030), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144109958)), CallerVerifier.GetString2(-1143959036), sqlHead, sqlValues)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144396810)), CallerVerifier.GetString2(-1143959359), sqlHead, sqlValues)
                            ' The value is recorded in siteIds before it is written. CInt throws
                            ' on DBNull here, which would roll back the import.
                            If Not siteIds.Contains(CInt(sourceRow(CallerVerifier.GetString2(-1144149713)))) Then siteIds.Add(CInt(sourceRow(CallerVerifier.GetString2(-1144149713))))
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144149713)), CallerVerifier.GetString2(-1143815888), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144010416)), CallerVerifier.GetString2(-1143959018), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144122903)), CallerVerifier.GetString2(-1143958553), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144110079)), CallerVerifier.GetString2(-1143958582), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144113078)), CallerVerifier.GetString2(-1143958566), sqlHead, sqlValues)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1143958616)), CallerVerifier.GetString2(-1143958601), sqlHead, sqlValues)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1143958628)), CallerVerifier.GetString2(-1143958661), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143016839)), CallerVerifier.GetString2(-1143961383), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143958720)), CallerVerifier.GetString2(-1143958691), sqlHead, sqlValues)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), sqlHead, sqlValues)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144397593)), CallerVerifier.GetString2(-1143958744), sqlHead, sqlValues)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1143958726)), CallerVerifier.GetString2(-1143958730), sqlHead, sqlValues)
                            AppHelper.AppendBooleanField(sourceRow(CallerVerifier.GetString2(-1143958784)), CallerVerifier.GetString2(-1143958766), sqlHead, sqlValues)
                            AppHelper.AppendBooleanField(sourceRow(CallerVerifier.GetString2(-1143958302)), CallerVerifier.GetString2(-1143958286), sqlHead, sqlValues)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1143958336)), CallerVerifier.GetString2(-1143958307), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143958360)), CallerVerifier.GetString2(-1143958337), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143958388)), CallerVerifier.GetString2(-1143958382), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143958426)), CallerVerifier.GetString2(-1143958453), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143018658)), CallerVerifier.GetString2(-1143958434), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143958493)), CallerVerifier.GetString2(-1143958477), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143958527)), CallerVerifier.GetString2(-1143958038), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143362857)), CallerVerifier.GetString2(-1143959343), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143362874)), CallerVerifier.GetString2(-1143959392), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143362827)), CallerVerifier.GetString2(-1143958031), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143362844)), CallerVerifier.GetString2(-1143958080), sqlHead, sqlValues)
                            AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143362837)), CallerVerifier.GetString2(-1143958057), sqlHead, sqlValues)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144204718)), CallerVerifier.GetString2(-1143599377), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144204735)), CallerVerifier.GetString2(-1143515646), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144204688)), CallerVerifier.GetString2(-1143515631), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143363291)), CallerVerifier.GetString2(-1144016224), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendQuotedField(sourceRow(CallerVerifier.GetString2(-1143363301)), CallerVerifier.GetString2(-1143961114), sqlHead, sqlValues)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143362410)), CallerVerifier.GetString2(-1143958106), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143362340)), CallerVerifier.GetString2(-1143958136), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143362323)), CallerVerifier.GetString2(-1143958126), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143362754)), CallerVerifier.GetString2(-1143958172), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143362737)), CallerVerifier.GetString2(-1143958194), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143362664)), CallerVerifier.GetString2(-1143958192), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144204342)), CallerVerifier.GetString2(-1143958214), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144204314)), CallerVerifier.GetString2(-1143958260), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144204782)), CallerVerifier.GetString2(-1143958250), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144204786)), CallerVerifier.GetString2(-1143957768), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143363004)), CallerVerifier.GetString2(-1143957822), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143362922)), CallerVerifier.GetString2(-1143957845), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144228118)), CallerVerifier.GetString2(-1143961485), sqlHead, sqlValues)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144343143)), CallerVerifier.GetString2(-1143957828), sqlHead, sqlValues)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144102554)), CallerVerifier.GetString2(-1143383395), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144102524)), CallerVerifier.GetString2(-1143957885), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144207338)), CallerVerifier.GetString2(-1143960927), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendBooleanField(sourceRow(CallerVerifier.GetString2(-1143957857)), CallerVerifier.GetString2(-1143957909), sqlHead, sqlValues)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143960912)), CallerVerifier.GetString2(-1143960954), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143957915)), CallerVerifier.GetString2(-1143957902), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143957939)), CallerVerifier.GetString2(-1143957926), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143957931)), CallerVerifier.GetString2(-1143957984), sqlHead, sqlValues, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1143957967)), CallerVerifier.GetString2(-1143958014), sqlHead, sqlValues)
                            sql = sqlHead & CallerVerifier.GetString2(-1144495455) & sqlValues & CallerVerifier.GetString2(-1144100262)
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            ' The new identity is read with fixed query text of its own. Only a
                            ' positive result makes the row count as inserted and lets its details
                            ' be copied.
                            cmd.CommandText = CallerVerifier.GetString2(-1144349263)
                            newDocumentId = CInt(cmd.ExecuteScalar())
                            If newDocumentId > 0 Then
                                insertedDocumentIds.Add(CInt(sourceRow(CallerVerifier.GetString2(-1144101327))))
                                ' As in phase 2, the shared view of secondDetails is filtered to
                                ' this row's id and copied, so each detail loop sees only the
                                ' children of the current row.
                                view = secondDetails.DefaultView
                                view.RowFilter = CallerVerifier.GetString2(-1143957999) & sourceRow(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)
                                Dim detailRows As DataTable = view.ToTable
                                For Each detailRow In detailRows.Rows
                                    ' Every article referenced by a detail row is recorded once.
                                    ' After commit, each one produces follow-up statements: one on
                                    ' its own and one per collected site.
                                    If Not articleIds.Contains(CInt(detailRow(CallerVerifier.GetString2(-1144315611)))) Then articleIds.Add(CInt(detailRow(CallerVerifier.GetString2(-1144315611))))
                                    sqlHead = CallerVerifier.GetString2(-1143957531)
                                    ' Most values in this list are required. Each numeric value is
                                    ' converted with CStr and then passed through
                                    ' NormalizeDecimalPoint. A DBNull in any of these columns
                                    ' makes CStr throw InvalidCastException, and the whole import
                                    ' is rolled back.
                                    sqlValues = newDocumentId.ToString & CallerVerifier.GetString2(-1144066343) & detailRow(CallerVerifier.GetString2(-1144315611)) & CallerVerifier.GetString2(-1144066343) & AppHelper.WrapAndEscapeText(CStr(detailRow(CallerVerifier.GetString2(-1144123753))), False) & CallerVerifier.GetString2(-1144066343) & detailRow(CallerVerifier.GetString2(-1144212466)) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144125052)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144126548)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144212035)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144212110)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144010416)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144110079)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144113078)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144123361)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144122903))))
                                    AppHelper.AppendBooleanField(detailRow(CallerVerifier.GetString2(-1144746504)), CallerVerifier.GetString2(-1143957725), sqlHead, sqlValues)
                                    AppHelper.AppendFieldToLists(detailRow(CallerVerifier.GetString2(-1144123118)), CallerVerifier.GetString2(-1144488434), sqlHead, sqlValues, True, False, False)
                                    AppHelper.AppendFieldToLists(detailRow(CallerVerifier.GetString2(-1144309511)), CallerVerifier.GetString2(-1143957709), sqlHead, sqlValues, True, False, False)
                                    AppHelper.AppendFieldToLists(detailRow(CallerVerifier.GetString2(-1143016827)), CallerVerifier.GetString2(-1143961388), sqlHead, sqlValues, True, False, False)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144506837)), CallerVerifier.GetString2(-1143957757), sqlHead, sqlValues)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144747068)), CallerVerifier.GetString2(-1143957731), sqlHead, sqlValues)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144397672)), CallerVerifier.GetString2(-1143961394), sqlHead, sqlValues)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1143957265)), CallerVerifier.GetString2(-1143957276), sqlHead, sqlValues)
                                    AppHelper.AppendFieldToLists(detailRow(CallerVerifier.GetString2(-1143957915)), CallerVerifier.GetString2(-1143957902), sqlHead, sqlValues, True, False, False)
                                    AppHelper.AppendDecimalField(detailRow(CallerVerifier.GetString2(-1143016839)), CallerVerifier.GetString2(-1143961383), sqlHead, sqlValues)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), sqlHead, sqlValues)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144397593)), CallerVerifier.GetString2(-1143958744), sqlHead, sqlValues)
                                    AppHelper.AppendBooleanField(detailRow(CallerVerifier.GetString2(-1143957257)), CallerVerifier.GetString2(-1143957300), sqlHead, sqlValues)
                                    AppHelper.AppendBooleanField(detailRow(CallerVerifier.GetString2(-1143957281)), CallerVerifier.GetString2(-1143957292), sqlHead, sqlValues)
                                    AppHelper.AppendDecimalField(detailRow(CallerVerifier.GetString2(-1144229648)), CallerVerifier.GetString2(-1144348928), sqlHead, sqlValues)
                                    AppHelper.AppendDecimalField(detailRow(CallerVerifier.GetString2(-1143958388)), CallerVerifier.GetString2(-1143958382), sqlHead, sqlValues)
                                    AppHelper.AppendDecimalField(detailRow(CallerVerifier.GetString2(-1143018658)), CallerVerifier.GetString2(-1143958434), sqlHead, sqlValues)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1143957337)), CallerVerifier.GetString2(-1143957366), sqlHead, sqlValues)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144745669)), CallerVerifier.GetString2(-1143957357), sqlHead, sqlValues)
                                    AppHelper.AppendBooleanField(detailRow(CallerVerifier.GetString2(-1143957382)), CallerVerifier.GetString2(-1143957427), sqlHead, sqlValues)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144127086)), CallerVerifier.GetString2(-1143957418), sqlHead, sqlValues)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144345480)), CallerVerifier.GetString2(-1143957445), sqlHead, sqlValues)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1143957501)), CallerVerifier.GetString2(-1143957483), sqlHead, sqlValues)
                                    AppHelper.AppendDecimalField(detailRow(CallerVerifier.GetString2(-1143956995)), CallerVerifier.GetString2(-1143957049), sqlHead, sqlValues)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1143957073)), CallerVerifier.GetString2(-1143957063), sqlHead, sqlValues)
                                    sql = sqlHead & CallerVerifier.GetString2(-1144495455) & sqlValues & CallerVerifier.GetString2(-1144100262)
                                    cmd.CommandText = sql
                                    cmd.ExecuteNonQuery()
                                Next
                                If aborted Then
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                    ' After a rollback, SqlTransaction.Connection is Nothing. That check stops a
                    ' second Rollback call, which would throw, when the phase 2 abort has already
                    ' rolled back.
                    If aborted Then
                        If transaction.Connection IsNot Nothing Then transaction.Rollback()
                        If IsNothing(logList) = False Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143959540))
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959540)), CallerVerifier.GetString2(-1144108132))
                        success = False
                    Else
                        ' These closing statements still run inside the transaction, so a rollback
                        ' or a declined confirmation undoes them as well. They embed
                        ' FormLauncher.ColorSchemeIndex, sectorId and currentSiteCode.
                        If IsNothing(logList) = False Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143957111))
                        sql = CallerVerifier.GetString2(-1143904676)
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        sql = CallerVerifier.GetString2(-1143558959) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143559041) & sectorId.ToString
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        sql = CallerVerifier.GetString2(-1143558772) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1143558532) & sectorId.ToString
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        sql = CallerVerifier.GetString2(-1143558261) & sectorId.ToString & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        sql = CallerVerifier.GetString2(-1143557760) & currentSiteCode.ToString & CallerVerifier.GetString2(-1143557301) & sectorId.ToString & CallerVerifier.GetString2(-1144100262)
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        sql = CallerVerifier.GetString2(-1143557344) & sectorId.ToString
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        sql = CallerVerifier.GetString2(-1143904480) & sectorId.ToString
                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                        If IsNothing(logList) = False Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143956672))
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143956672)), CallerVerifier.GetString2(-1144108132))
                        ' The splash form is closed first so the question is not hidden behind it.
                        ' The default button is No, and any answer other than Yes, including
                        ' Cancel, rolls back and returns False. The Finally blocks still close the
                        ' connection and the splash form.
                        If askConfirmation And Not silentMode Then
                            SplashScreenManager.CloseForm(False)
                            If XtraMessageBox.Show(TranslationModule.Translate("Continuare con la sincronizzazione?"), TranslationModule.Translate("Attenzione"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                                transaction.Rollback()
                                success = False
                                Exit Function
                            End If
                        End If
                        ' committed is set right after Commit. If any later step throws, the inner
                        ' handler still reports success, because the imported rows are already
                        ' permanent.
                        transaction.Commit()
                        committed = True
                        If IsNothing(logList) = False Then logList.Items.Insert(0, "-comando eseguito in definitivo")
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate("-comando eseguito in definitivo"), CallerVerifier.GetString2(-1144108132))
                        ' The follow-up statements are built only after commit. Their IN clauses
                        ' use the file-side ids gathered in phase 1 and in the two insert phases.
                        followUpQueries = New List(Of String)
                        followUpQueries.Add(CallerVerifier.GetString2(-1143956096) & AppHelper.BuildInClauseFromIntegers(offerHeaderIds, CallerVerifier.GetString2(-1144101327)))
                        followUpQueries.Add(CallerVerifier.GetString2(-1143956109) & AppHelper.BuildInClauseFromIntegers(insertedDocumentIds, CallerVerifier.GetString2(-1144101327)))
                        followUpQueries.Add(CallerVerifier.GetString2(-1143956188) & AppHelper.BuildInClauseFromIntegers(insertedHeaderIds, CallerVerifier.GetString2(-1144101327)))
                        Dim batchOk As Boolean
                        ' The number of statements grows as articles × (1 + sites). For example, 3
                        ' articles and 2 sites add 3 + 6 = 9 statements to the 3 IN-clause
                        ' statements. The amounts are fetched from ExportHelper while the list is
                        ' being built.
                        For index = 0 To articleIds.Count - 1
                            followUpQueries.Add(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & AppHelper.NormalizeDecimalPoint(CStr(ExportHelper.ReadDecimalForId(articleIds(index)))) & CallerVerifier.GetString2(-1144132016) & articleIds(index) & CallerVerifier.GetString2(-1144100262))
                            For siteIndex = 0 To siteIds.Count - 1
                                followUpQueries.Add(CallerVerifier.GetString2(-1144486303) & AppHelper.NormalizeDecimalPoint(CStr(ExportHelper.FetchPairAmount(articleIds(index), siteIds(siteIndex)))) & CallerVerifier.GetString2(-1144486308) & articleIds(index) & CallerVerifier.GetString2(-1144486352) & siteIds(siteIndex) & CallerVerifier.GetString2(-1144051193))
                            Next
                        Next
                        ' One statement per distinct linked id from phases 2 and 3. Each carries
                        ' two values computed by SalesReports, passed through
                        ' NormalizeDecimalPoint.
                        For accountIndex = 0 To accountIds.Count - 1
                            followUpQueries.Add(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143955733) & AppHelper.NormalizeDecimalPoint(CStr(SalesReports.GetRoundedTotal(accountIds(accountIndex), String.Empty, String.Empty))) & CallerVerifier.GetString2(-1143955714) & AppHelper.NormalizeDecimalPoint(CStr(SalesReports.GetRoundedLookup(accountIds(accountIndex), String.Empty, String.Empty))) & CallerVerifier.GetString2(-1144132016) & accountIds(accountIndex) & CallerVerifier.GetString2(-1144100262))
                        Next
                        ' The batch runs in its own transaction through
                        ' DataAccess.ConnectionString, not the connectionString argument, and
                        ' reports progress on the same bar. A False result is only logged and does
                        ' not change the return value.
                        batchOk = DataAccess.ExecuteBatchInTransaction(CType(AppHost.AppHost.AppHost(), XtraForm), followUpQueries, 400, DataAccess.ConnectionString, progressBar, IsolationLevel.Unspecified)
                        If batchOk Then
                            If IsNothing(logList) = False Then logList.Items.Insert(0, "-comando eseguito in definitivo ok")
                            log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate("-comando eseguito in definitivo ok"), CallerVerifier.GetString2(-1144108132))
                        Else
                            If IsNothing(logList) = False Then logList.Items.Insert(0, "-errore comando eseguito in definitivo")
                            log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate("-errore comando eseguito in definitivo"), CallerVerifier.GetString2(-1144108132))
                        End If
                        ' These two post-processing calls get the distinct id lists from phases 2
                        ' and 3. Their results only choose which message is logged, and the
                        ' function still returns True.
                        If SalesReports.ProcessIdsWithProgress(processedHeaderIds, Nothing) Then
                            If IsNothing(logList) = False Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143955697))
                            log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143955697)), CallerVerifier.GetString2(-1144108132))
                        Else
                            If IsNothing(logList) = False Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143906114))
                            log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143906114)), CallerVerifier.GetString2(-1144108132))
                        End If
                        If SalesReports.SyncIdListWithProgress(processedDocumentIds, Nothing) Then
                            If IsNothing(logList) = False Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143906271))
                            log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905828)), CallerVerifier.GetString2(-1144108132))
                        Else
                            If IsNothing(logList) = False Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143905969))
                            log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905538)), CallerVerifier.GetString2(-1144108132))
                        End If
                        If IsNothing(logList) = False Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143905683))
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905683)), CallerVerifier.GetString2(-1144108132))
                        ' The completion alert and success flag are reached only after commit and
                        ' all follow-up steps. Their own failures have been logged, not thrown.
                        GridHelper.ShowErrorAlert(TranslationModule.Translate("Sincronizzazione offerte elaborata con successo"), 5000)
                        success = True
                    End If
                Catch ex As Exception
                    If transaction.Connection IsNot Nothing Then transaction.Rollback()
                    If IsNothing(logList) = False Then logList.Items.Insert(0, "-errore comando ultimo eseguito:" & lastValues)
                    log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905348)) & lastValues, CallerVerifier.GetString2(-1144108132))
                    If IsNothing(logList) = False Then logList.Items.Insert(0, "-errore eseguendo: \n       " & ex.Message.ToString)
                    log &= AppHelper.PrefixWithTimestamp("-errore eseguendo: \n       " & ex.Message.ToString, CallerVerifier.GetString2(-1144108132))
                    If IsNothing(logList) = False Then logList.Items.Insert(0, "-errore comando eseguito anteprima")
                    log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate("-errore comando eseguito anteprima"), CallerVerifier.GetString2(-1144108132))
                    success = committed
                Finally
                    ' The connection is closed on every path out of the transactional block,
                    ' including the Exit Function after a declined confirmation.
                    connection.Close()
                End Try
            Catch ex As Exception
                If IsNothing(logList) = False Then logList.Items.Insert(0, "-generale: \n       " & ex.Message.ToString)
                log &= AppHelper.PrefixWithTimestamp("-generale: \n       " & ex.Message.ToString, CallerVerifier.GetString2(-1144108132))
                If IsNothing(logList) = False Then logList.Items.Insert(0, "-errore comando eseguito anteprima")
                log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate("-errore comando eseguito anteprima"), CallerVerifier.GetString2(-1144108132))
                success = False
            Finally
                Try
                Catch ex As Exception
                End Try
            End Try
            ' This is the only point where the computed outcome is returned. Every Exit Function
            ' path returns the implicit default, False.
            Return success
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144331994) & ex.Message.ToString, 10000)
        Finally
            ' The splash form is closed here on every path, so callers never have to close it
            ' themselves.
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

End Class
