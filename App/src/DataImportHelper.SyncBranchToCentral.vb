' Copies records that exist in a source database but not yet in a target database, writing all of
' them inside one target-side transaction. SyncBranchToCentral first tests both connection
' strings, reads per-branch settings from the target, and loads source and target tables into
' DataTables. It compares keys between them to collect the KMI and KMS codes the target lacks. It
' then inserts those rows and their child rows, followed by every dst_Kategori row with its
' dst_App detail rows, remapping foreign ids through index-paired lists of old codes and new ids.
' After commit it runs one statement on the source built from the saved ids, and on every exit it
' writes the accumulated log and may send a result mail.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DataImportHelper


#Region "Sinkronisasi"
#Region "Cabang -> Pusat"

    ''' <summary>
    ''' logGrid and progressBar may each be Nothing; every use below checks for that first.
    ''' showMessages only gates the error message boxes, while confirmBeforeSave shows its own
    ''' prompt regardless of showMessages. syncInfo and syncUnits each switch on a preparation stage
    ''' that inserts missing KMI or KMS rows. They also change how the main loop resolves foreign
    ''' ids: with a flag off, the source ids are written unchanged.
    ''' </summary>
    Public Shared Function SyncBranchToCentral(ByVal sourceConnectionString As String, ByVal targetConnectionString As String, ByVal branchNumber As Integer, ByVal logGrid As DevExpress.XtraGrid.Views.Grid.GridView, ByVal progressBar As DevExpress.XtraEditors.ProgressBarControl, ByVal confirmBeforeSave As Boolean, ByVal showMessages As Boolean, ByVal syncInfo As Boolean, ByVal syncUnits As Boolean) As Boolean
        ' Starts False and is set True only on the full success path, after commit and the
        ' follow-up statements. The outer Finally reads it to decide which of the two result mails
        ' to send, so every exit path must leave it set before Finally runs.
        Dim functionReturnValue As Boolean = False

        ' Plain-text copy of every line written to the grid. In the outer Finally it becomes the
        ' text log when there is no grid, and the body of the result mail in either case.
        Dim msgLog As String = String.Empty
        ' Filled from the target only after both connection tests pass. On an early return it is
        ' still empty, so the failure mail subject then carries only its fixed prefix.
        Dim namacabang As String = String.Empty

        Try
            Dim value As String

            ' newKmsCodes holds source codes in discovery order. newStockIds receives the target
            ' id of each one as it is inserted. The main loop maps a code to its new id by reading
            ' the same index from both lists.
            Dim newKmsCodes As New List(Of Integer)
            Dim newStockIds As New List(Of Integer)
            ' Index-paired like the lists above. sourceDetailIds receives the source id of each
            ' KMS detail row, and newDetailIds receives the target id of that row just written.
            ' Both are appended together, one pair per detail row.
            Dim sourceDetailIds As New List(Of Integer)
            Dim newDetailIds As New List(Of Integer)
            ' Holds source ids, not target ids, of main rows whose insert returned a positive id.
            ' It drives the single statement sent back to the source after commit.
            Dim savedSalesIds As New List(Of Integer)
            ' Stays -1 unless UlangSTB is True. Its only other use, the notification after commit,
            ' sits under the same condition.
            Dim alamatstbid As Integer = -1
            ' newKmiCodes and newInfoIds are paired by index: the n-th code inserted gets the n-th
            ' new id. The dst_App detail loop relies on that pairing when it translates a source
            ' KMI code into the target id.
            Dim newKmiCodes As New List(Of Integer)
            Dim newInfoIds As New List(Of Integer)
            ' Holds the value list of the current main row, captured before the optional columns
            ' are appended. It is shown in the log when the transaction-level Catch fires, to
            ' identify which row was being written.
            Dim lastItem As String = String.Empty
            Dim unitCode As String = String.Empty
            Dim hasilupdateKMS As String = String.Empty
            Dim kmiTable As DataTable = Nothing
            Dim kmsTable As DataTable = Nothing
            ' Any step inside the transaction that must abort the whole run sets this flag and
            ' leaves its loop. The flag skips the main phase if a preparation stage failed and
            ' picks rollback over commit at the end.
            Dim failed As Boolean = False

            ' Prepares the grid's note column before the first log row is added.
            If Not logGrid Is Nothing Then GridHelper.BindNoteColumn(logGrid.GridControl, logGrid, False)
            ' For the loading phase the bar runs 0 to 4, and only the values 3 and 4 are set
            ' directly. Each later loop resets Maximum to its own item count and steps once per
            ' item, so the bar restarts at zero for every stage.
            If Not progressBar Is Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = 4
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
            End If

            ' Runs before any table is loaded or any transaction is opened. The Return still
            ' passes through the outer Finally, so the log is written and, with
            ' functionReturnValue False, the failure mail is sent.
            If DataAccess.TestConnectionString(sourceConnectionString, False) = False Then
                If showMessages Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142144112)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142144112)), CallerVerifier.GetString2(-1144108132))
                functionReturnValue = False
                Return functionReturnValue
            End If

            ' Reached only when the source test has passed.
            If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143948528)), logGrid, Nothing, String.Empty, True)
            msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143948528)), CallerVerifier.GetString2(-1144108132))

            ' Same check for the target. It also returns before any transaction exists, so there
            ' is nothing to roll back here.
            If DataAccess.TestConnectionString(targetConnectionString, False) = False Then
                If showMessages Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143904593)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143904593)), CallerVerifier.GetString2(-1144108132))
                functionReturnValue = False
                Return functionReturnValue
            End If

            If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143948216)), logGrid, Nothing, String.Empty, True)
            msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143948216)), CallerVerifier.GetString2(-1144108132))

            ' A per-branch flag read from the target. When True, the target is queried for
            ' alamatstbid below, and after commit ReportExporter.NotifyWithSplash is called. When
            ' False, a different log line is written in its place.
            Dim UlangSTB As Boolean = DataAccess.IsNumberedOptionSet(targetConnectionString, branchNumber)
            If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142142806)) & CallerVerifier.GetString2(-1142142843) & CStr(UlangSTB), logGrid, Nothing, String.Empty, True)
            msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142142806)) & CallerVerifier.GetString2(-1142142843) & CStr(UlangSTB), CallerVerifier.GetString2(-1144108132))

            'Ambil Alamat SQL Pusat
            Dim alamat_pusat As Integer = DataAccess.ReadNumberedIntAlt(targetConnectionString, branchNumber)
            ' alamat_pusat, read just above through ReadNumberedIntAlt, is appended as an integer
            ' to the fetched query text to obtain namacabang. namacabang is used only in the log
            ' and in the mail subjects. alamat_pusat is replaced by alamat_cabang after commit
            ' when that is positive.
            namacabang = DataAccess.QueryStringWithConnectionString(CallerVerifier.GetString2(-1142142874) & alamat_pusat, targetConnectionString, True)

            value = TranslationModule.Translate(CallerVerifier.GetString2(-1142142889)) & namacabang
            msgLog += AppHelper.PrefixWithTimestamp(value, CallerVerifier.GetString2(-1144108132))
            If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(value, logGrid, Nothing, String.Empty, True)

            ' alamat_cabang decides a column of every main row: 0 keeps the source row's own
            ' value, and any other value overrides it for all rows. When positive, it also
            ' replaces alamat_pusat in the notification after commit.
            Dim alamat_cabang As Integer = DataAccess.ReadNumberedInt(targetConnectionString, branchNumber)
            value = TranslationModule.Translate(CallerVerifier.GetString2(-1142142948)) & DataAccess.QueryStringWithConnectionString(CallerVerifier.GetString2(-1142142874) & alamat_cabang, targetConnectionString, True)
            msgLog += AppHelper.PrefixWithTimestamp(value, CallerVerifier.GetString2(-1144108132))
            If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(value, logGrid, Nothing, String.Empty, True)

            If UlangSTB = True Then
                ' Only the integer returned by this target query is used.
                alamatstbid = DataAccess.QueryIntWithConnectionString(CallerVerifier.GetString2(-1142139814), targetConnectionString, 30, True)
                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142139849) & alamatstbid.ToString, logGrid, Nothing, String.Empty, True)
                msgLog += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142139849) & alamatstbid.ToString, CallerVerifier.GetString2(-1144108132))
            End If


            ' These four tables stay Nothing when syncInfo is False. The code that reads them, the
            ' KMI diff loop and LookupValue in the detail loop, runs only under syncInfo.
            Dim dst_KMI As DataTable = Nothing
            Dim dst_Detail As DataTable = Nothing
            Dim src_KMI As DataTable = Nothing
            Dim src_Detail As DataTable = Nothing

            If syncInfo = True Then
                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142132205)), logGrid, Nothing, String.Empty, True)
                msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142132205)), CallerVerifier.GetString2(-1144108132))

                ' dst_KMI and src_KMI run the same source query under different table names. This
                ' gives two copies of the same rows keyed on different columns. dst_KMI is keyed
                ' on the column used to match rows in the target. src_KMI is keyed on the id
                ' column and is later passed to LookupValue. Setting PrimaryKey on a column that
                ' holds duplicate values throws, which lands in the outer Catch.
                dst_KMI = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142130391), CallerVerifier.GetString2(-1142131828), sourceConnectionString)
                dst_KMI.PrimaryKey = New DataColumn() {dst_KMI.Columns.Item(CallerVerifier.GetString2(-1144124964))}
                src_KMI = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142130391), CallerVerifier.GetString2(-1142131821), sourceConnectionString)
                src_KMI.PrimaryKey = New DataColumn() {src_KMI.Columns.Item(CallerVerifier.GetString2(-1144101327))}

                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), dst_KMI.Rows.Count, src_KMI.Rows.Count), logGrid, Nothing, String.Empty, True)
                msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), dst_KMI.Rows.Count, src_KMI.Rows.Count), CallerVerifier.GetString2(-1144108132))

                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142131872)), logGrid, Nothing, String.Empty, True)
                msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142131872)), CallerVerifier.GetString2(-1144108132))

                ' Both target copies come from the same query and table name, keyed on the two
                ' columns just as the source pair is. dst_Detail is the table searched with Find
                ' below and is also handed to LookupValue. These target snapshots are taken before
                ' the transaction, so they never contain rows inserted later in this run.
                dst_Detail = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142130391), CallerVerifier.GetString2(-1142131909), targetConnectionString)
                dst_Detail.PrimaryKey = New DataColumn() {dst_Detail.Columns.Item(CallerVerifier.GetString2(-1144124964))}
                src_Detail = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142130391), CallerVerifier.GetString2(-1142131909), targetConnectionString)
                src_Detail.PrimaryKey = New DataColumn() {src_Detail.Columns.Item(CallerVerifier.GetString2(-1144101327))}

                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), dst_Detail.Rows.Count, src_Detail.Rows.Count), logGrid, Nothing, String.Empty, True)
                msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), dst_Detail.Rows.Count, src_Detail.Rows.Count), CallerVerifier.GetString2(-1144108132))

                ' The count logged here is the number of source rows about to be compared, not the
                ' number found missing.
                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142130412)), dst_KMI.Rows.Count), logGrid, Nothing, String.Empty, True)
                msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142130412)), dst_KMI.Rows.Count), CallerVerifier.GetString2(-1144108132))

                ' Each source row whose match-column value has no equal key in dst_Detail counts
                ' as missing from the target, and its id-column value is queued. For example,
                ' source rows with match values A (id 5) and B (id 6) against a target holding
                ' only A give newKmiCodes = [6]. The list keeps dst_KMI row order.
                For Each r As DataRow In dst_KMI.Rows
                    ' _currentRow is a class-level field used here as a scratch holder. Only
                    ' whether it is Nothing matters.
                    _currentRow = dst_Detail.Rows.Find(r(CallerVerifier.GetString2(-1144124964)))
                    If _currentRow Is Nothing Then
                        newKmiCodes.Add(CInt(r(CallerVerifier.GetString2(-1144101327))))
                    End If
                Next
                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142130035)), newKmiCodes.Count), logGrid, Nothing, String.Empty, True)
                msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142130035)), newKmiCodes.Count), CallerVerifier.GetString2(-1144108132))
            End If

            ' Same as the KMI tables: these stay Nothing unless syncUnits is True. LookupIds,
            ' which reads src_KMS and dst_Detail_KMS, is only called under syncUnits.
            Dim dst_KMS As DataTable = Nothing
            Dim dst_Detail_KMS As DataTable = Nothing
            Dim src_KMS As DataTable = Nothing
            Dim src_Detail_KMS As DataTable = Nothing

            If syncUnits = True Then
                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142139474)), logGrid, Nothing, String.Empty, True)
                msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142139474)), CallerVerifier.GetString2(-1144108132))

                ' The KMS pair repeats the KMI pattern: one source query loaded under two table
                ' names, keyed on the match column and on the id column respectively.
                dst_KMS = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142139521), CallerVerifier.GetString2(-1142139585), sourceConnectionString)
                dst_KMS.PrimaryKey = New DataColumn() {dst_KMS.Columns.Item(CallerVerifier.GetString2(-1144124964))}
                src_KMS = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142139521), CallerVerifier.GetString2(-1142139635), sourceConnectionString)
                src_KMS.PrimaryKey = New DataColumn() {src_KMS.Columns.Item(CallerVerifier.GetString2(-1144101327))}

                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), dst_KMS.Rows.Count, src_KMS.Rows.Count), logGrid, Nothing, String.Empty, True)
                msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), dst_KMS.Rows.Count, src_KMS.Rows.Count), CallerVerifier.GetString2(-1144108132))

                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142139631)), logGrid, Nothing, String.Empty, True)
                msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142139631)), CallerVerifier.GetString2(-1144108132))

                ' The target-side KMS snapshots are also taken before the transaction. For this
                ' reason the main loop looks a code up in newKmsCodes first, and falls back to
                ' LookupIds only for codes the target already had.
                dst_Detail_KMS = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142139521), CallerVerifier.GetString2(-1142139232), targetConnectionString)
                dst_Detail_KMS.PrimaryKey = New DataColumn() {dst_Detail_KMS.Columns.Item(CallerVerifier.GetString2(-1144124964))}
                src_Detail_KMS = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1142139521), CallerVerifier.GetString2(-1142139210), targetConnectionString)
                src_Detail_KMS.PrimaryKey = New DataColumn() {src_Detail_KMS.Columns.Item(CallerVerifier.GetString2(-1144101327))}

                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), dst_Detail_KMS.Rows.Count, src_Detail_KMS.Rows.Count), logGrid, Nothing, String.Empty, True)
                msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), dst_Detail_KMS.Rows.Count, src_Detail_KMS.Rows.Count), CallerVerifier.GetString2(-1144108132))

                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142139238)), dst_KMS.Rows.Count), logGrid, Nothing, String.Empty, True)
                msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142139238)), dst_KMS.Rows.Count), CallerVerifier.GetString2(-1144108132))

                ' Same missing-row test as for KMI. A code is queued when its match-column value
                ' has no equal key in dst_Detail_KMS, and queued codes keep dst_KMS row order.
                For Each r As DataRow In dst_KMS.Rows
                    _currentRow = dst_Detail_KMS.Rows.Find(r(CallerVerifier.GetString2(-1144124964)))
                    If _currentRow Is Nothing Then
                        newKmsCodes.Add(CInt(r(CallerVerifier.GetString2(-1144101327))))
                    End If
                Next
                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142139377)), newKmsCodes.Count), logGrid, Nothing, String.Empty, True)
                msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142139377)), newKmsCodes.Count), CallerVerifier.GetString2(-1144108132))
            End If
            ' The whole sync runs on the calling thread. DoEvents lets the form repaint the grid
            ' and progress bar between the long steps.
            System.Windows.Forms.Application.DoEvents()

            value = CallerVerifier.GetString2(-1142139032)
            ' These are the rows the main phase copies, loaded regardless of the two flags. Their
            ' count sets the bar's Maximum for that phase, and each row is keyed by its id column.
            Dim dst_Kategori As DataTable = DataAccess.FillDataTableFromConnString(value, CallerVerifier.GetString2(-1144155168), sourceConnectionString)
            dst_Kategori.PrimaryKey = New DataColumn() {dst_Kategori.Columns.Item(CallerVerifier.GetString2(-1144101327))}
            If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142139054)) & CallerVerifier.GetString2(-1144118488) & dst_Kategori.Rows.Count.ToString, logGrid, Nothing, String.Empty, True)
            If Not progressBar Is Nothing Then
                progressBar.EditValue = 3
            End If
            System.Windows.Forms.Application.DoEvents()

            value = CallerVerifier.GetString2(-1142139119)
            ' Detail rows for all main rows, loaded once. The main loop narrows them per row
            ' through the default view's RowFilter instead of querying the source again.
            Dim dst_App As DataTable = DataAccess.FillDataTableFromConnString(value, CallerVerifier.GetString2(-1144746991), sourceConnectionString)
            dst_App.PrimaryKey = New DataColumn() {dst_App.Columns.Item(CallerVerifier.GetString2(-1144101327))}
            If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142141908)) & CallerVerifier.GetString2(-1144118488) & dst_App.Rows.Count.ToString, logGrid, Nothing, String.Empty, True)
            If Not progressBar Is Nothing Then
                progressBar.EditValue = 4
            End If
            System.Windows.Forms.Application.DoEvents()

            ' A connection separate from any used to read the source. dst_con is newly created, so
            ' the state checks amount to opening it. The ReadUncommitted transaction is attached
            ' to dst_cmd, and every target write below goes through dst_cmd, so they commit or
            ' roll back together. Reads from the source go through DataAccess calls outside this
            ' transaction.
            Dim dst_con As New SqlConnection(targetConnectionString)
            Dim dst_cmd As New SqlCommand

            If dst_con.State = ConnectionState.Open Then dst_con.Close()
            If dst_con.State = ConnectionState.Closed Then dst_con.Open()
            Dim dst_Transaction As SqlTransaction = dst_con.BeginTransaction(IsolationLevel.ReadUncommitted)

            dst_cmd.Connection = dst_con
            dst_cmd.Transaction = dst_Transaction

            ' Any exception thrown in this block reaches the Catch that rolls back the
            ' transaction. The Finally closes dst_con on every way out, including the Return after
            ' a declined confirmation.
            Try
                Dim src_row As DataRow
                Dim ra As DataRow
                Dim q1 As String
                Dim item As String
                ' idstok and iddetil are reused across the preparation loops and the main loop.
                ' Each main row assigns both before they are written into its statement.
                Dim idstok As Integer = 0
                Dim iddetil As Integer = 0

                If syncInfo = True Then
                    If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142130170)) & newKmiCodes.Count.ToString, logGrid, Nothing, String.Empty, True)
                    msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142130170)) & newKmiCodes.Count.ToString, CallerVerifier.GetString2(-1144108132))

                    ' The bar restarts with one step per KMI code to insert. A count of 0 leaves
                    ' the loop body unrun.
                    If Not progressBar Is Nothing Then
                        progressBar.Properties.Step = 1
                        progressBar.Properties.PercentView = True
                        progressBar.Properties.Maximum = newKmiCodes.Count
                        progressBar.Properties.Minimum = 0
                        progressBar.EditValue = 0
                    End If


                    Dim i As Integer
                    ' Codes are processed in list order, so newInfoIds grows in the same order as
                    ' newKmiCodes. Leaving early with Exit For stops both lists from growing any
                    ' further.
                    For i = 0 To newKmiCodes.Count - 1
                        If Not progressBar Is Nothing Then progressBar.PerformStep()
                        If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142129717)), newKmiCodes(i)), logGrid, Nothing, String.Empty, True)
                        msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142129717)), newKmiCodes(i)), CallerVerifier.GetString2(-1144108132))

                        ' The code is concatenated straight into the fetched query text to select
                        ' the one source row for this code.
                        q1 = CallerVerifier.GetString2(-1142129794) & newKmiCodes(i) & CallerVerifier.GetString2(-1144100262)

                        kmiTable = DataAccess.FillDataTableFromConnString(q1, CallerVerifier.GetString2(-1144147403), sourceConnectionString)
                        kmiTable.PrimaryKey = New DataColumn() {kmiTable.Columns.Item(CallerVerifier.GetString2(-1144101327))}

                        If Not kmiTable Is Nothing Then
                            ' Only the first returned row is used. An empty result makes
                            ' Rows.Item(0) throw, which is handled by the Catch that rolls back
                            ' the whole transaction.
                            ra = kmiTable.Rows.Item(0)
                            ' value starts as the head of the target statement, and item as its
                            ' first three values taken from ra. Each Append call pairs a column of
                            ' ra with a target name and is given both strings; the two are then
                            ' joined into q1. Many of these pairs recur in the KMS and main-row
                            ' blocks, so a column added here should use the same helper variant as
                            ' its counterparts there.
                            value = CallerVerifier.GetString2(-1142129880)
                            ' Text values pass through EscapeQuotes because they are concatenated
                            ' into the SQL text rather than sent as parameters.
                            item = AppHelper.QuoteWithSuffix(CStr(ra(CallerVerifier.GetString2(-1144232891))), String.Empty) & CallerVerifier.GetString2(-1144274041) & AppHelper.EscapeQuotes(CStr(ra(CallerVerifier.GetString2(-1144124964)))) & CallerVerifier.GetString2(-1144274019) & AppHelper.EscapeQuotes(CStr(ra(CallerVerifier.GetString2(-1144123753)))) & CallerVerifier.GetString2(-1144101247)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144233524)), CallerVerifier.GetString2(-1142129438), value, item, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144233979)), CallerVerifier.GetString2(-1142131180), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144123361)), CallerVerifier.GetString2(-1143961802), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1143998369)), CallerVerifier.GetString2(-1142129412), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144232469)), CallerVerifier.GetString2(-1142129464), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144233595)), CallerVerifier.GetString2(-1142129446), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144232516)), CallerVerifier.GetString2(-1142129452), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1143740077)), CallerVerifier.GetString2(-1142129498), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144233878)), CallerVerifier.GetString2(-1144929913), value, item)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144237197)), CallerVerifier.GetString2(-1144495361), value, item, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144231981)), CallerVerifier.GetString2(-1142129522), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144232081)), CallerVerifier.GetString2(-1142129517), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144232159)), CallerVerifier.GetString2(-1142129565), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144232832)), CallerVerifier.GetString2(-1142129549), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144232197)), CallerVerifier.GetString2(-1144823170), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144232732)), CallerVerifier.GetString2(-1144823258), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144232636)), CallerVerifier.GetString2(-1142129593), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144232649)), CallerVerifier.GetString2(-1144823228), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144232568)), CallerVerifier.GetString2(-1144823293), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144010712)), CallerVerifier.GetString2(-1142129617), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144232317)), CallerVerifier.GetString2(-1143517207), value, item)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144010703)), CallerVerifier.GetString2(-1142129610), value, item, True, False, False)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144148102)), CallerVerifier.GetString2(-1143961626), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144148107)), CallerVerifier.GetString2(-1143961609), value, item)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144241429)), CallerVerifier.GetString2(-1142129660), value, item, True, False, False)
                            AppHelper.AppendBooleanField(ra(CallerVerifier.GetString2(-1142129173)), CallerVerifier.GetString2(-1142129178), value, item)
                            AppHelper.AppendQuotedField(ra(CallerVerifier.GetString2(-1144148117)), CallerVerifier.GetString2(-1143962095), value, item)
                            AppHelper.AppendBooleanField(ra(CallerVerifier.GetString2(-1144227334)), CallerVerifier.GetString2(-1143021867), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144226690)), CallerVerifier.GetString2(-1142129161), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144279391)), CallerVerifier.GetString2(-1142129214), value, item)
                            AppHelper.AppendQuotedField(ra(CallerVerifier.GetString2(-1143961370)), CallerVerifier.GetString2(-1143961357), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144397672)), CallerVerifier.GetString2(-1143961394), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1143016839)), CallerVerifier.GetString2(-1143961383), value, item)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1143016827)), CallerVerifier.GetString2(-1143961388), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144105421)), CallerVerifier.GetString2(-1144699272), value, item, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144675035)), CallerVerifier.GetString2(-1142129199), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), value, item)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144237114)), CallerVerifier.GetString2(-1142129246), value, item, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144237450)), CallerVerifier.GetString2(-1142129271), value, item)
                            AppHelper.AppendBooleanField(ra(CallerVerifier.GetString2(-1144237684)), CallerVerifier.GetString2(-1143018854), value, item)
                            AppHelper.AppendBooleanField(ra(CallerVerifier.GetString2(-1144237889)), CallerVerifier.GetString2(-1143018942), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144226975)), CallerVerifier.GetString2(-1144929931), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144238201)), CallerVerifier.GetString2(-1143028051), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144238272)), CallerVerifier.GetString2(-1142129262), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144238148)), CallerVerifier.GetString2(-1142129312), value, item)
                            AppHelper.AppendBooleanField(ra(CallerVerifier.GetString2(-1144227144)), CallerVerifier.GetString2(-1142129335), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144226634)), CallerVerifier.GetString2(-1142129313), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144227095)), CallerVerifier.GetString2(-1142129361), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144682745)), CallerVerifier.GetString2(-1142129345), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144682729)), CallerVerifier.GetString2(-1142129395), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144682272)), CallerVerifier.GetString2(-1142129380), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144682256)), CallerVerifier.GetString2(-1142128926), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144238677)), CallerVerifier.GetString2(-1142128949), value, item)
                            AppHelper.AppendBooleanField(ra(CallerVerifier.GetString2(-1144238660)), CallerVerifier.GetString2(-1142128942), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144227789)), CallerVerifier.GetString2(-1142128964), value, item)
                            AppHelper.AppendBooleanField(ra(CallerVerifier.GetString2(-1144238897)), CallerVerifier.GetString2(-1142129021), value, item)
                            AppHelper.AppendBooleanField(ra(CallerVerifier.GetString2(-1144239936)), CallerVerifier.GetString2(-1142129005), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144239134)), CallerVerifier.GetString2(-1142129030), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144239723)), CallerVerifier.GetString2(-1142129086), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144227774)), CallerVerifier.GetString2(-1143768990), value, item)
                            AppHelper.AppendBooleanField(ra(CallerVerifier.GetString2(-1144227913)), CallerVerifier.GetString2(-1142129068), value, item)
                            AppHelper.AppendBooleanField(ra(CallerVerifier.GetString2(-1144240223)), CallerVerifier.GetString2(-1143018957), value, item)
                            AppHelper.AppendBooleanField(ra(CallerVerifier.GetString2(-1144227868)), CallerVerifier.GetString2(-1142129095), value, item)
                            AppHelper.AppendBooleanField(ra(CallerVerifier.GetString2(-1144234313)), CallerVerifier.GetString2(-1142129138), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144228279)), CallerVerifier.GetString2(-1142988463), value, item)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144249907)), CallerVerifier.GetString2(-1142129123), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144249874)), CallerVerifier.GetString2(-1142128672), value, item, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144234168)), CallerVerifier.GetString2(-1142128654), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144250294)), CallerVerifier.GetString2(-1142128678), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144234482)), CallerVerifier.GetString2(-1142128723), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144234065)), CallerVerifier.GetString2(-1142128715), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1142128739)), CallerVerifier.GetString2(-1142128791), value, item)
                            AppHelper.AppendBooleanField(ra(CallerVerifier.GetString2(-1144240569)), CallerVerifier.GetString2(-1142128773), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144240149)), CallerVerifier.GetString2(-1142128822), value, item)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144228606)), CallerVerifier.GetString2(-1142128804), value, item, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144228118)), CallerVerifier.GetString2(-1143961485), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144235813)), CallerVerifier.GetString2(-1142128838), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144236168)), CallerVerifier.GetString2(-1142128884), value, item)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144204718)), CallerVerifier.GetString2(-1143599377), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144204735)), CallerVerifier.GetString2(-1143515646), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144204688)), CallerVerifier.GetString2(-1143515631), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144204585)), CallerVerifier.GetString2(-1143515168), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144204602)), CallerVerifier.GetString2(-1143515145), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144204555)), CallerVerifier.GetString2(-1143515194), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144204572)), CallerVerifier.GetString2(-1143515179), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144204996)), CallerVerifier.GetString2(-1143515228), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144205012)), CallerVerifier.GetString2(-1143515253), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144204884)), CallerVerifier.GetString2(-1143515239), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144204836)), CallerVerifier.GetString2(-1143515281), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144204852)), CallerVerifier.GetString2(-1143515267), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144204804)), CallerVerifier.GetString2(-1143515325), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144205224)), CallerVerifier.GetString2(-1143515311), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144205240)), CallerVerifier.GetString2(-1143515353), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144205192)), CallerVerifier.GetString2(-1143515339), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144205208)), CallerVerifier.GetString2(-1143515365), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144205150)), CallerVerifier.GetString2(-1143514903), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144205102)), CallerVerifier.GetString2(-1143514881), value, item, True, False, False)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144240867)), CallerVerifier.GetString2(-1142144790), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144241402)), CallerVerifier.GetString2(-1142144779), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144229648)), CallerVerifier.GetString2(-1144348928), value, item)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144241928)), CallerVerifier.GetString2(-1142144808), value, item, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144229977)), CallerVerifier.GetString2(-1142144861), value, item)
                            ' Joins the statement head, a fixed separator, the value list and a
                            ' closing string into one command.
                            q1 = value & CallerVerifier.GetString2(-1144495455) & item & CallerVerifier.GetString2(-1144100262)

                            ' Only this insert is guarded locally. On failure the row's
                            ' match-column value is logged, failed is set and the loop ends. The
                            ' rollback itself waits for the failed check after both preparation
                            ' stages.
                            Try
                                dst_cmd.CommandText = q1
                                dst_cmd.ExecuteNonQuery()

                            Catch ex As Exception
                                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142144549)) & CallerVerifier.GetString2(-1144118488) & ra(CallerVerifier.GetString2(-1144124964)), logGrid, Nothing, String.Empty, True)
                                msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142144549)) & CallerVerifier.GetString2(-1144118488) & ra(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                                failed = True
                                Exit For
                            End Try

                            ' The fixed query runs on the same command and transaction right after
                            ' the insert, and its integer result is taken as the new row's target
                            ' id.
                            dst_cmd.CommandText = CallerVerifier.GetString2(-1144354481)
                            Dim idinfo As Integer = CInt(dst_cmd.ExecuteScalar())

                            ' A result of 0 or less is treated like a failed insert. It is logged
                            ' with the row's match-column value and ends the loop with failed set.
                            If idinfo > 0 Then
                                newInfoIds.Add(idinfo)
                                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142141483)), ra(CallerVerifier.GetString2(-1144124964))), logGrid, Nothing, String.Empty, True)
                                msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142141483)), ra(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))

                                ' The child rows are read from the source through the shared
                                ' DataAccess.CurrentReader, using the parent's source id. Nothing
                                ' else may use that reader until it is closed and cleared after
                                ' the Do loop.
                                q1 = CallerVerifier.GetString2(-1142144720) & ra(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)
                                DataAccess.CurrentReader = DataAccess.OpenReader(sourceConnectionString, q1)
                                If DataAccess.CurrentReader.HasRows Then
                                    Do While DataAccess.CurrentReader.Read
                                        value = CallerVerifier.GetString2(-1142131131)
                                        ' Each child row starts with idinfo, which ties it to the
                                        ' parent just written rather than to the source parent.
                                        ' The numeric column goes through CStr, which follows the
                                        ' current culture, and then NormalizeDecimalPoint before
                                        ' being placed in the SQL text.
                                        item = idinfo.ToString & CallerVerifier.GetString2(-1144274041) & AppHelper.EscapeQuotes(CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144124964)))) & CallerVerifier.GetString2(-1144016215) & AppHelper.NormalizeDecimalPoint(CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144126548)))) & String.Empty
                                        AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144123753)), CallerVerifier.GetString2(-1142131194), value, item, True, False, False)
                                        AppHelper.AppendFieldIfNotEmpty(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144233979)), CallerVerifier.GetString2(-1142131180), value, item)
                                        q1 = value & CallerVerifier.GetString2(-1144495455) & item & CallerVerifier.GetString2(-1144100262)
                                        dst_cmd.CommandText = q1
                                        ' A failing child insert is not caught here. It goes to
                                        ' the transaction-level Catch, which rolls everything
                                        ' back.
                                        dst_cmd.ExecuteNonQuery()
                                        If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142144340)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144124964))), logGrid, Nothing, String.Empty, True)
                                        msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142144340)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                    Loop
                                End If
                                ' The reader is closed and cleared so the next code, and the KMS
                                ' stage, can open their own.
                                DataAccess.CurrentReader.Close()
                                DataAccess.CurrentReader = Nothing
                            Else
                                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142144549)) & CallerVerifier.GetString2(-1144118488) & ra(CallerVerifier.GetString2(-1144124964)), logGrid, Nothing, String.Empty, True)
                                msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142144549)) & CallerVerifier.GetString2(-1144118488) & ra(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                                failed = True
                                Exit For
                            End If
                        Else
                            ' When kmiTable is Nothing the code is only logged. failed stays False
                            ' and the loop continues with the next code.
                            If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142144437)) & CallerVerifier.GetString2(-1144118488) & CStr(newKmiCodes(i)), logGrid, Nothing, String.Empty, True)
                            msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142144437)) & CallerVerifier.GetString2(-1144118488) & CStr(newKmiCodes(i)), CallerVerifier.GetString2(-1144108132))
                        End If
                    Next
                    If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142144494)), logGrid, Nothing, String.Empty, True)
                    msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142144494)), CallerVerifier.GetString2(-1144108132))
                End If

                ' This mirrors the KMI stage. The difference is that each KMS row's detail rows
                ' are also inserted, each with its own unit lookup and a follow-up statement.
                If syncUnits = True Then
                    If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142138455)) & newKmsCodes.Count.ToString, logGrid, Nothing, String.Empty, True)
                    msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142138455)) & newKmsCodes.Count.ToString, CallerVerifier.GetString2(-1144108132))
                    If Not progressBar Is Nothing Then
                        progressBar.Properties.Step = 1
                        progressBar.Properties.PercentView = True
                        progressBar.Properties.Maximum = newKmsCodes.Count
                        progressBar.Properties.Minimum = 0
                        progressBar.EditValue = 0
                    End If

                    Dim i As Integer
                    For i = 0 To newKmsCodes.Count - 1
                        If Not progressBar Is Nothing Then progressBar.PerformStep()

                        If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142138518)), newKmsCodes(i)), logGrid, Nothing, String.Empty, True)
                        msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142138518)), newKmsCodes(i)), CallerVerifier.GetString2(-1144108132))

                        ' Loads the single source row for this code, again with the code
                        ' concatenated into the query text.
                        q1 = CallerVerifier.GetString2(-1142138603) & newKmsCodes(i) & CallerVerifier.GetString2(-1144100262)
                        kmsTable = DataAccess.FillDataTableFromConnString(q1, CallerVerifier.GetString2(-1144242247), sourceConnectionString)
                        kmsTable.PrimaryKey = New DataColumn() {kmsTable.Columns.Item(CallerVerifier.GetString2(-1144101327))}
                        If Not kmsTable Is Nothing Then
                            ' As with KMI, an empty result makes Rows.Item(0) throw and the whole
                            ' transaction rolls back.
                            ra = kmsTable.Rows.Item(0)
                            value = CallerVerifier.GetString2(-1142138172)
                            ' The leading values differ from the KMI statement in their second
                            ' column. The Append pairs that follow share many source columns with
                            ' the KMI and main-row blocks.
                            item = AppHelper.QuoteWithSuffix(CStr(ra(CallerVerifier.GetString2(-1144232891))), String.Empty) & CallerVerifier.GetString2(-1144274041) & AppHelper.EscapeQuotes(CStr(ra(CallerVerifier.GetString2(-1144102463)))) & CallerVerifier.GetString2(-1144101247)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144333463)), CallerVerifier.GetString2(-1143962355), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144105847)), CallerVerifier.GetString2(-1142996912), value, item, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144339634)), CallerVerifier.GetString2(-1142996615), value, item)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144333234)), CallerVerifier.GetString2(-1142996948), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144181363)), CallerVerifier.GetString2(-1142996988), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144328619)), CallerVerifier.GetString2(-1143962349), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144181346)), CallerVerifier.GetString2(-1142996483), value, item, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1143961873)), CallerVerifier.GetString2(-1143961869), value, item)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144328739)), CallerVerifier.GetString2(-1143961915), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144181396)), CallerVerifier.GetString2(-1142996567), value, item, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144339952)), CallerVerifier.GetString2(-1142996667), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144216597)), CallerVerifier.GetString2(-1143768971), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1143961903)), CallerVerifier.GetString2(-1143961947), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1143635855)), CallerVerifier.GetString2(-1143961969), value, item)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1143961959)), CallerVerifier.GetString2(-1143961961), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144237197)), CallerVerifier.GetString2(-1144495361), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1143962013), value, item, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1142982715)), CallerVerifier.GetString2(-1144355741), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1143961997)), CallerVerifier.GetString2(-1143962048), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144223682)), CallerVerifier.GetString2(-1143962069), value, item)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1143962053)), CallerVerifier.GetString2(-1143962097), value, item, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144909681)), CallerVerifier.GetString2(-1142996674), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144293758)), CallerVerifier.GetString2(-1142996713), value, item)
                            AppHelper.AppendQuotedField(ra(CallerVerifier.GetString2(-1144148117)), CallerVerifier.GetString2(-1143962095), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144148102)), CallerVerifier.GetString2(-1143961626), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144148107)), CallerVerifier.GetString2(-1143961609), value, item)
                            AppHelper.AppendBooleanField(ra(CallerVerifier.GetString2(-1144227334)), CallerVerifier.GetString2(-1143021867), value, item)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144475685)), CallerVerifier.GetString2(-1143961644), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144231516)), CallerVerifier.GetString2(-1143961677), value, item, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), value, item)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), value, item, True, False, False)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1144364389)), CallerVerifier.GetString2(-1142985599), value, item)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144911170)), CallerVerifier.GetString2(-1142996599), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144117435)), CallerVerifier.GetString2(-1143961791), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144333513)), CallerVerifier.GetString2(-1143961774), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144333447)), CallerVerifier.GetString2(-1143961824), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144904570)), CallerVerifier.GetString2(-1142994111), value, item, True, False, False)
                            AppHelper.AppendQuotedField(ra(CallerVerifier.GetString2(-1143961370)), CallerVerifier.GetString2(-1143961357), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144397672)), CallerVerifier.GetString2(-1143961394), value, item)
                            AppHelper.AppendDecimalField(ra(CallerVerifier.GetString2(-1143016839)), CallerVerifier.GetString2(-1143961383), value, item)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1143016827)), CallerVerifier.GetString2(-1143961388), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1144105421)), CallerVerifier.GetString2(-1144699272), value, item, True, False, False)
                            AppHelper.AppendFieldToLists(ra(CallerVerifier.GetString2(-1143961469)), CallerVerifier.GetString2(-1143961452), value, item, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144390225)), CallerVerifier.GetString2(-1142996265), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144390300)), CallerVerifier.GetString2(-1142996346), value, item)
                            AppHelper.AppendQuotedField(ra(CallerVerifier.GetString2(-1143961100)), CallerVerifier.GetString2(-1143961121), value, item)
                            AppHelper.AppendQuotedField(ra(CallerVerifier.GetString2(-1143961195)), CallerVerifier.GetString2(-1143961224), value, item)
                            AppHelper.AppendQuotedField(ra(CallerVerifier.GetString2(-1143961279)), CallerVerifier.GetString2(-1143961260), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144390087)), CallerVerifier.GetString2(-1143961184), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144651672)), CallerVerifier.GetString2(-1143961161), value, item)
                            AppHelper.AppendFieldIfNotEmpty(ra(CallerVerifier.GetString2(-1144651706)), CallerVerifier.GetString2(-1143961210), value, item)
                            AppHelper.AppendQuotedField(ra(CallerVerifier.GetString2(-1143759855)), CallerVerifier.GetString2(-1143961283), value, item)
                            ' Built the same way as the KMI statement: head, separator, values and
                            ' closing string.
                            q1 = value & CallerVerifier.GetString2(-1144495455) & item & CallerVerifier.GetString2(-1144100262)

                            Try
                                dst_cmd.CommandText = q1
                                dst_cmd.ExecuteNonQuery()
                            Catch ex As Exception
                                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142138215)) & CallerVerifier.GetString2(-1144118488) & ra(CallerVerifier.GetString2(-1144124964)), logGrid, Nothing, String.Empty, True)
                                msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142138215)) & CallerVerifier.GetString2(-1144118488) & ra(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                                failed = True
                                Exit For
                            End Try

                            ' Read back on the same command right after the insert. idstok is also
                            ' the variable the main loop later overwrites per row.
                            dst_cmd.CommandText = CallerVerifier.GetString2(-1144354481)
                            idstok = CInt(dst_cmd.ExecuteScalar())

                            ' newStockIds is appended only here, so it stays level with
                            ' newKmsCodes while every code before this one also reached this
                            ' point.
                            If idstok > 0 Then
                                newStockIds.Add(idstok)
                                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142138332)), ra(CallerVerifier.GetString2(-1144124964))), logGrid, Nothing, String.Empty, True)
                                msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142138332)), ra(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                ' The detail rows of this KMS row are selected from the source by
                                ' the row's source id.
                                q1 = CallerVerifier.GetString2(-1142137915) & ra(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)
                                DataAccess.CurrentReader = DataAccess.OpenReader(sourceConnectionString, q1)
                                ' The Finally closes and clears the shared reader even when Exit
                                ' For or an exception leaves the Do loop. Exit For leaves both the
                                ' Do loop and the outer For loop at once.
                                Try
                                    If DataAccess.CurrentReader.HasRows Then
                                        Do While DataAccess.CurrentReader.Read
                                            value = CallerVerifier.GetString2(-1142137705)
                                            ' Both columns are required; if either is null or
                                            ' empty the whole sync is aborted. Or evaluates both
                                            ' tests even when the first is already true.
                                            If (AppHelper.IsNullOrEmptyValue(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144123753))) Or AppHelper.IsNullOrEmptyValue(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404)))) Then
                                                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142137770)), ra(CallerVerifier.GetString2(-1144124964))), logGrid, Nothing, String.Empty, True)
                                                msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142137770)), ra(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                                failed = True
                                                Exit For
                                            End If

                                            ' Each detail row starts with idstok, which links it
                                            ' to the KMS row just written, followed by its two
                                            ' required columns with quotes escaped.
                                            item = CStr(idstok) & CallerVerifier.GetString2(-1144274041) & AppHelper.EscapeQuotes(CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144123753)))) & CallerVerifier.GetString2(-1144274019) & AppHelper.EscapeQuotes(CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404)))) & CallerVerifier.GetString2(-1144101247)

                                            AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117424)), CallerVerifier.GetString2(-1143960139), value, item, True, False, False)
                                            AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117386)), CallerVerifier.GetString2(-1143960186), value, item, True, False, False)
                                            AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117398)), CallerVerifier.GetString2(-1142993681), value, item, True, False, False)
                                            AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117435)), CallerVerifier.GetString2(-1143961791), value, item, True, False, False)
                                            AppHelper.AppendFieldIfNotEmpty(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144390225)), CallerVerifier.GetString2(-1142996265), value, item)
                                            AppHelper.AppendFieldIfNotEmpty(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144390300)), CallerVerifier.GetString2(-1142996346), value, item)
                                            AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144098548)), CallerVerifier.GetString2(-1142993713), value, item, True, False, False)
                                            AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144118496)), CallerVerifier.GetString2(-1142993704), value, item, True, False, False)
                                            AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1143961343)), CallerVerifier.GetString2(-1143961315), value, item, True, False, False)
                                            ' Three cases, named by the column tested first (U)
                                            ' and the parent column (P). U null and P null: the
                                            ' marker string is kept and nothing is appended. U
                                            ' null and P present: SaveRecordWithParent runs with
                                            ' the marker as its parent value. U present:
                                            ' SaveRecordByCode saves U, and its result becomes the
                                            ' parent for SaveRecordWithParent on P. Both helpers
                                            ' receive dst_cmd, so they write inside this
                                            ' transaction.
                                            If DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117347)) Is DBNull.Value Then
                                                If Not DataAccess.CurrentReader(CallerVerifier.GetString2(-1144181384)) Is DBNull.Value Then
                                                    hasilupdateKMS = SaveRecordWithParent(dst_cmd, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144181384))), CallerVerifier.GetString2(-1144117347), CallerVerifier.GetString2(-1144224437), 40, CallerVerifier.GetString2(-1144234784), String.Empty)
                                                Else
                                                    ' The string from
                                                    ' CallerVerifier.GetString2(-1144224437) serves as
                                                    ' the no-result marker. A result equal to it is not
                                                    ' appended, and the main loop uses the same marker
                                                    ' when iddetil is 0.
                                                    hasilupdateKMS = CallerVerifier.GetString2(-1144224437)
                                                End If
                                            Else
                                                ' CStr on P in the next call throws when P is
                                                ' DBNull, and that exception reaches the
                                                ' transaction-level Catch.
                                                unitCode = SaveRecordByCode(dst_cmd, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117347))), 40, CallerVerifier.GetString2(-1144118350), String.Empty)
                                                hasilupdateKMS = SaveRecordWithParent(dst_cmd, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144181384))), CallerVerifier.GetString2(-1144117347), unitCode, 40, CallerVerifier.GetString2(-1144234784), String.Empty)
                                            End If

                                            ' Only a real result from the unit helpers becomes an
                                            ' extra column of the detail statement.
                                            If (hasilupdateKMS <> CallerVerifier.GetString2(-1144224437)) Then
                                                AppHelper.AppendFieldIfNotEmpty(hasilupdateKMS, CallerVerifier.GetString2(-1142993665), value, item)
                                            End If

                                            ' The detail insert is guarded. A failure logs the
                                            ' detail's name together with the parent's match
                                            ' value, sets failed and ends the outer For loop.
                                            q1 = value & CallerVerifier.GetString2(-1144495455) & item & CallerVerifier.GetString2(-1144100262)
                                            Try
                                                dst_cmd.CommandText = q1
                                                dst_cmd.ExecuteNonQuery()

                                                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142137377)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404))), logGrid, Nothing, String.Empty, True)
                                                msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142137377)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404))), CallerVerifier.GetString2(-1144108132))
                                            Catch ex As Exception
                                                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142137478)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404)), ra(CallerVerifier.GetString2(-1144124964))), logGrid, Nothing, String.Empty, True)
                                                msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142137478)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404)), ra(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                                failed = True
                                                Exit For
                                            End Try
                                            ' The id is read back without a positive check.
                                            ' Whatever is returned is paired with the source
                                            ' detail id and used in the follow-up statement.
                                            dst_cmd.CommandText = CallerVerifier.GetString2(-1144354481)
                                            Dim iddetails As Integer = CInt(dst_cmd.ExecuteScalar())

                                            ' This pair lets the main loop turn a source detail id
                                            ' into the target detail id of a KMS row inserted in
                                            ' this run.
                                            sourceDetailIds.Add(CInt(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144101327))))
                                            newDetailIds.Add(iddetails)
                                            ' A second statement on the target, built from the new
                                            ' detail id and its parent idstok, runs inside the
                                            ' same transaction.
                                            q1 = CallerVerifier.GetString2(-1143509536) & iddetails.ToString & CallerVerifier.GetString2(-1144132016) & idstok.ToString & CallerVerifier.GetString2(-1144100262)
                                            dst_cmd.CommandText = q1
                                            dst_cmd.ExecuteNonQuery()

                                        Loop
                                    End If
                                Finally
                                    DataAccess.CurrentReader.Close()
                                    DataAccess.CurrentReader = Nothing
                                End Try
                            Else
                                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142138215)) & CallerVerifier.GetString2(-1144118488) & ra(CallerVerifier.GetString2(-1144124964)), logGrid, Nothing, String.Empty, True)
                                msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142138215)) & CallerVerifier.GetString2(-1144118488) & ra(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                                failed = True
                                Exit For
                            End If
                        Else
                            ' When kmsTable is Nothing the code is only logged, without setting
                            ' failed, and the loop moves on.
                            If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142137109)) & CallerVerifier.GetString2(-1144118488) & CStr(newKmsCodes(i)), logGrid, Nothing, String.Empty, True)
                            msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142137109)) & CallerVerifier.GetString2(-1144118488) & CStr(newKmsCodes(i)), CallerVerifier.GetString2(-1144108132))
                        End If
                    Next
                    If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142137206)), logGrid, Nothing, String.Empty, True)
                    msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142137206)), CallerVerifier.GetString2(-1144108132))
                End If

                ' The main phase runs only when neither preparation stage set failed. Otherwise
                ' control goes straight to the rollback.
                If failed = False Then

                    If Not progressBar Is Nothing Then
                        progressBar.Properties.Step = 1
                        progressBar.Properties.PercentView = True
                        progressBar.Properties.Maximum = dst_Kategori.Rows.Count
                        progressBar.Properties.Minimum = 0
                        progressBar.EditValue = 0
                    End If

                    If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142137279)), logGrid, Nothing, String.Empty, True)
                    msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142137279)), CallerVerifier.GetString2(-1144108132))
                    ' Every source row of dst_Kategori is inserted with its details. A failure in
                    ' any row ends the loop, and the rollback then discards all rows written
                    ' before it.
                    For Each src_row In dst_Kategori.Rows

                        If Not progressBar Is Nothing Then progressBar.PerformStep()
                        System.Windows.Forms.Application.DoEvents()

                        ' Start of the main-row statement head. item is built below once the two
                        ' foreign ids are known.
                        value = CallerVerifier.GetString2(-1142137292)
                        If syncUnits = True Then
                            ' Example: newKmsCodes = [15, 22] and newStockIds = [301, 302]. A row
                            ' with code 22 gets ix = 1, so idstok = 302. Its detail id 88, with
                            ' sourceDetailIds = [87, 88, 90] and newDetailIds = [501, 502, 503],
                            ' maps to iddetil = 502. A code absent from newKmsCodes was already in
                            ' the target, so it is resolved through LookupIds instead.
                            Dim ix As Integer = newKmsCodes.IndexOf(CInt(src_row(CallerVerifier.GetString2(-1144152396))))
                            If ix > -1 Then
                                idstok = newStockIds(ix)
                                ix = sourceDetailIds.IndexOf(CInt(src_row(CallerVerifier.GetString2(-1143775879))))
                                If ix > -1 Then
                                    iddetil = newDetailIds(ix)
                                Else
                                    ' A new stock whose detail id was not recorded aborts the run
                                    ' without a log row of its own.
                                    iddetil = 0
                                    failed = True
                                    Exit For
                                End If

                            Else

                                ' LookupIds searches the pre-transaction snapshots and is expected
                                ' to return both ids through idstok and iddetil. idstok = 0 means
                                ' the code is not found and aborts the run.
                                LookupIds(src_KMS, dst_Detail_KMS, CInt(src_row(CallerVerifier.GetString2(-1144152396))), idstok, iddetil)
                                If idstok = 0 Then
                                    If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142136880)) & src_row(CallerVerifier.GetString2(-1144152396)), logGrid, Nothing, String.Empty, True)
                                    msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142136880)) & src_row(CallerVerifier.GetString2(-1144152396)), CallerVerifier.GetString2(-1144108132))
                                    failed = True
                                    Exit For
                                End If
                            End If

                        Else
                            ' Without syncUnits no remapping happens: the source ids are written
                            ' unchanged.
                            idstok = CInt(src_row(CallerVerifier.GetString2(-1144152396)))
                            iddetil = CInt(src_row(CallerVerifier.GetString2(-1143775879)))
                        End If
                        ' IIf replaces an iddetil of 0 with the no-result marker. IIf evaluates
                        ' both branches and yields an Object, which & then turns into text. The
                        ' other source columns in this head are concatenated without escaping.
                        item = AppHelper.QuoteWithSuffix(CStr(src_row(CallerVerifier.GetString2(-1144104745))), String.Empty) & CallerVerifier.GetString2(-1144185606) & src_row(CallerVerifier.GetString2(-1144118301)) & CallerVerifier.GetString2(-1144016215) & idstok & CallerVerifier.GetString2(-1144066343) &
                           IIf(iddetil = 0, CallerVerifier.GetString2(-1144224437), iddetil) & CallerVerifier.GetString2(-1144066343) & src_row(CallerVerifier.GetString2(-1144118778)) & CallerVerifier.GetString2(-1144185606) & src_row(CallerVerifier.GetString2(-1144104207)) & CallerVerifier.GetString2(-1144101247)

                        AppHelper.AppendFieldIfNotEmpty(src_row(CallerVerifier.GetString2(-1144105497)), CallerVerifier.GetString2(-1143958940), value, item)

                        ' The snapshot is taken before the optional columns are appended, and the
                        ' error log shows it if the insert fails.
                        lastItem = item

                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1144355584)), CallerVerifier.GetString2(-1143958966), value, item, True, False, False)
                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1144355564)), CallerVerifier.GetString2(-1143958948), value, item, True, False, False)
                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1144123118)), CallerVerifier.GetString2(-1144488434), value, item, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(src_row(CallerVerifier.GetString2(-1144853197)), CallerVerifier.GetString2(-1143049498), value, item)
                        AppHelper.AppendFieldIfNotEmpty(src_row(CallerVerifier.GetString2(-1144112021)), CallerVerifier.GetString2(-1144295491), value, item)
                        AppHelper.AppendFieldIfNotEmpty(src_row(CallerVerifier.GetString2(-1144127272)), CallerVerifier.GetString2(-1143959003), value, item)
                        AppHelper.AppendDecimalField(src_row(CallerVerifier.GetString2(-1144109908)), CallerVerifier.GetString2(-1143959030), value, item)
                        AppHelper.AppendDecimalField(src_row(CallerVerifier.GetString2(-1144109958)), CallerVerifier.GetString2(-1143959036), value, item)
                        AppHelper.AppendFieldIfNotEmpty(src_row(CallerVerifier.GetString2(-1144396810)), CallerVerifier.GetString2(-1143959359), value, item)

                        ' With alamat_cabang = 0 the row keeps its own value for this target
                        ' column. Any other value overrides it for every row of the run.
                        If alamat_cabang = 0 Then
                            AppHelper.AppendFieldIfNotEmpty(src_row(CallerVerifier.GetString2(-1144149713)), CallerVerifier.GetString2(-1143815888), value, item)
                        Else
                            AppHelper.AppendFieldIfNotEmpty(alamat_cabang, CallerVerifier.GetString2(-1143815888), value, item)
                        End If


                        AppHelper.AppendDecimalField(src_row(CallerVerifier.GetString2(-1143016839)), CallerVerifier.GetString2(-1143961383), value, item)

                        AppHelper.AppendDecimalField(src_row(CallerVerifier.GetString2(-1143958720)), CallerVerifier.GetString2(-1143958691), value, item)
                        AppHelper.AppendFieldIfNotEmpty(src_row(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), value, item)
                        AppHelper.AppendFieldIfNotEmpty(src_row(CallerVerifier.GetString2(-1144397593)), CallerVerifier.GetString2(-1143958744), value, item)
                        AppHelper.AppendFieldIfNotEmpty(src_row(CallerVerifier.GetString2(-1143958726)), CallerVerifier.GetString2(-1143958730), value, item)

                        AppHelper.AppendFieldIfNotEmpty(src_row(CallerVerifier.GetString2(-1144397672)), CallerVerifier.GetString2(-1143961394), value, item)
                        AppHelper.AppendFieldIfNotEmpty(src_row(CallerVerifier.GetString2(-1143957265)), CallerVerifier.GetString2(-1143957276), value, item)
                        AppHelper.AppendFieldIfNotEmpty(src_row(CallerVerifier.GetString2(-1143958336)), CallerVerifier.GetString2(-1143958307), value, item)

                        AppHelper.AppendBooleanField(src_row(CallerVerifier.GetString2(-1142136971)), CallerVerifier.GetString2(-1142137022), value, item)
                        AppHelper.AppendBooleanField(src_row(CallerVerifier.GetString2(-1142136995)), CallerVerifier.GetString2(-1142137046), value, item)
                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1143016827)), CallerVerifier.GetString2(-1143961388), value, item, True, False, False)
                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1144105421)), CallerVerifier.GetString2(-1144699272), value, item, True, False, False)
                        AppHelper.AppendBooleanField(src_row(CallerVerifier.GetString2(-1143958784)), CallerVerifier.GetString2(-1143958766), value, item)
                        AppHelper.AppendDecimalField(src_row(CallerVerifier.GetString2(-1143958360)), CallerVerifier.GetString2(-1143958337), value, item)
                        AppHelper.AppendDecimalField(src_row(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), value, item)
                        AppHelper.AppendDecimalField(src_row(CallerVerifier.GetString2(-1143362857)), CallerVerifier.GetString2(-1143959343), value, item)
                        AppHelper.AppendDecimalField(src_row(CallerVerifier.GetString2(-1143362874)), CallerVerifier.GetString2(-1143959392), value, item)
                        AppHelper.AppendDecimalField(src_row(CallerVerifier.GetString2(-1143362827)), CallerVerifier.GetString2(-1143958031), value, item)
                        AppHelper.AppendDecimalField(src_row(CallerVerifier.GetString2(-1143362844)), CallerVerifier.GetString2(-1143958080), value, item)
                        AppHelper.AppendDecimalField(src_row(CallerVerifier.GetString2(-1143362837)), CallerVerifier.GetString2(-1143958057), value, item)
                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), value, item, True, False, False)
                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1144204718)), CallerVerifier.GetString2(-1143599377), value, item, True, False, False)
                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1144204735)), CallerVerifier.GetString2(-1143515646), value, item, True, False, False)

                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1144204688)), CallerVerifier.GetString2(-1143515631), value, item, True, False, False)
                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1143363291)), CallerVerifier.GetString2(-1144016224), value, item, True, False, False)
                        AppHelper.AppendQuotedField(src_row(CallerVerifier.GetString2(-1143363301)), CallerVerifier.GetString2(-1143961114), value, item)
                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1143362410)), CallerVerifier.GetString2(-1143958106), value, item, True, False, False)

                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1143362340)), CallerVerifier.GetString2(-1143958136), value, item, True, False, False)
                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1143362323)), CallerVerifier.GetString2(-1143958126), value, item, True, False, False)
                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1143362754)), CallerVerifier.GetString2(-1143958172), value, item, True, False, False)
                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1143362737)), CallerVerifier.GetString2(-1143958194), value, item, True, False, False)
                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1143362664)), CallerVerifier.GetString2(-1143958192), value, item, True, False, False)

                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1144204342)), CallerVerifier.GetString2(-1143958214), value, item, True, False, False)
                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1144204314)), CallerVerifier.GetString2(-1143958260), value, item, True, False, False)
                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1144204782)), CallerVerifier.GetString2(-1143958250), value, item, True, False, False)
                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1144204786)), CallerVerifier.GetString2(-1143957768), value, item, True, False, False)

                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1143363004)), CallerVerifier.GetString2(-1143957822), value, item, True, False, False)
                        AppHelper.AppendFieldToLists(src_row(CallerVerifier.GetString2(-1143362922)), CallerVerifier.GetString2(-1143957845), value, item, True, False, False)

                        ' The insert has no local Catch. A failure jumps to the transaction-level
                        ' Catch, which logs lastItem and rolls back.
                        q1 = value & CallerVerifier.GetString2(-1144495455) & item & CallerVerifier.GetString2(-1144100262)

                        dst_cmd.CommandText = q1
                        dst_cmd.ExecuteNonQuery()

                        dst_cmd.CommandText = CallerVerifier.GetString2(-1144354481)
                        ' Read back on the same command right after the main-row insert and taken
                        ' as the target id of that row.
                        Dim idsales As Integer = CInt(dst_cmd.ExecuteScalar())

                        ' When the returned id is 0 or less, the row is skipped without a log
                        ' entry. Its details are not written, the branch statement does not run,
                        ' and it is left out of savedSalesIds.
                        If idsales > 0 Then
                            ' The source id is kept, not idsales, because the list is only used to
                            ' build the statement sent back to the source.
                            savedSalesIds.Add(CInt(src_row(CallerVerifier.GetString2(-1144101327))))
                            ' DefaultView is the table's shared view, so RowFilter is overwritten
                            ' for each row. ToTable copies the matching rows, so the inner loop
                            ' works on its own copy.
                            Dim dv_AppDetails As DataView = dst_App.DefaultView
                            dv_AppDetails.RowFilter = CallerVerifier.GetString2(-1143957999) & src_row(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)
                            Dim dst_AppDetails As DataTable = dv_AppDetails.ToTable
                            For Each AppDetilr As DataRow In dst_AppDetails.Rows
                                Dim AppKMI_id As Integer

                                ' With syncInfo, a KMI code inserted in this run is mapped through
                                ' the paired lists. Any other code goes through LookupValue on the
                                ' pre-transaction snapshots, where 0 means not found. Without
                                ' syncInfo the source code is written unchanged.
                                If syncInfo = True Then

                                    Dim ix As Integer = newKmiCodes.IndexOf(CInt(AppDetilr(CallerVerifier.GetString2(-1144315611))))
                                    If ix > -1 Then
                                        AppKMI_id = newInfoIds(ix)
                                    Else
                                        AppKMI_id = LookupValue(src_KMI, dst_Detail, CInt(AppDetilr(CallerVerifier.GetString2(-1144315611))))
                                        If AppKMI_id = 0 Then

                                            If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142140501)), AppDetilr(CallerVerifier.GetString2(-1144315611)), AppDetilr(CallerVerifier.GetString2(-1144123753))), logGrid, Nothing, String.Empty, True)
                                            msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142140501)), AppDetilr(CallerVerifier.GetString2(-1144315611)), AppDetilr(CallerVerifier.GetString2(-1144123753))), CallerVerifier.GetString2(-1144108132))
                                            failed = True
                                            ' Exit For leaves only this detail loop. The failed
                                            ' check after the loop then leaves the main loop as
                                            ' well.
                                            Exit For
                                        End If

                                    End If
                                Else

                                    AppKMI_id = CInt(AppDetilr(CallerVerifier.GetString2(-1144315611)))

                                End If
                                value = CallerVerifier.GetString2(-1142137051)
                                ' Each detail row starts with idsales, which links it to the main
                                ' row just written, and the resolved AppKMI_id. Numeric columns
                                ' pass through NormalizeDecimalPoint before being concatenated
                                ' into the SQL text; the column right after the escaped text is
                                ' concatenated as it is.
                                item = idsales.ToString & CallerVerifier.GetString2(-1144066343) & CStr(AppKMI_id) & CallerVerifier.GetString2(-1144274041) & AppHelper.EscapeQuotes(CStr(AppDetilr(CallerVerifier.GetString2(-1144123753)))) &
                                    CallerVerifier.GetString2(-1144016215) & AppDetilr(CallerVerifier.GetString2(-1144212466)) & CallerVerifier.GetString2(-1144066343) &
                                    AppHelper.NormalizeDecimalPoint(CStr(AppDetilr(CallerVerifier.GetString2(-1144125052)))) & CallerVerifier.GetString2(-1144066343) &
                                    AppHelper.NormalizeDecimalPoint(CStr(AppDetilr(CallerVerifier.GetString2(-1144126548)))) & CallerVerifier.GetString2(-1144066343) &
                                    AppHelper.NormalizeDecimalPoint(CStr(AppDetilr(CallerVerifier.GetString2(-1144212035)))) & CallerVerifier.GetString2(-1144066343) &
                                    AppHelper.NormalizeDecimalPoint(CStr(AppDetilr(CallerVerifier.GetString2(-1144212110)))) & CallerVerifier.GetString2(-1144066343) &
                                    AppHelper.NormalizeDecimalPoint(CStr(AppDetilr(CallerVerifier.GetString2(-1144010416)))) & CallerVerifier.GetString2(-1144066343) &
                                    AppHelper.NormalizeDecimalPoint(CStr(AppDetilr(CallerVerifier.GetString2(-1144110079)))) & CallerVerifier.GetString2(-1144066343) &
                                    AppHelper.NormalizeDecimalPoint(CStr(AppDetilr(CallerVerifier.GetString2(-1144113078)))) & CallerVerifier.GetString2(-1144066343) &
                                    AppHelper.NormalizeDecimalPoint(CStr(AppDetilr(CallerVerifier.GetString2(-1144123361)))) & CallerVerifier.GetString2(-1144066343) &
                                    AppHelper.NormalizeDecimalPoint(CStr(AppDetilr(CallerVerifier.GetString2(-1144122903))))

                                AppHelper.AppendBooleanField(AppDetilr(CallerVerifier.GetString2(-1144746504)), CallerVerifier.GetString2(-1143957725), value, item)
                                AppHelper.AppendFieldToLists(AppDetilr(CallerVerifier.GetString2(-1144123118)), CallerVerifier.GetString2(-1144488434), value, item, True, False, False)
                                AppHelper.AppendFieldToLists(AppDetilr(CallerVerifier.GetString2(-1144309511)), CallerVerifier.GetString2(-1143957709), value, item, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(AppDetilr(CallerVerifier.GetString2(-1144506837)), CallerVerifier.GetString2(-1143957757), value, item)
                                AppHelper.AppendFieldIfNotEmpty(AppDetilr(CallerVerifier.GetString2(-1143957337)), CallerVerifier.GetString2(-1143957366), value, item)

                                AppHelper.AppendFieldIfNotEmpty(AppDetilr(CallerVerifier.GetString2(-1144745669)), CallerVerifier.GetString2(-1143957357), value, item)
                                q1 = value & CallerVerifier.GetString2(-1144495455) & item & CallerVerifier.GetString2(-1144100262)

                                dst_cmd.CommandText = q1
                                ' No id is read back for detail rows, and a failure here goes to
                                ' the transaction-level Catch.
                                dst_cmd.ExecuteNonQuery()


                            Next
                            ' Stops before the branch statement, so a main row whose details could
                            ' not be resolved gets no branch statement either.
                            If failed = True Then Exit For
                            ' Runs once per saved main row, with branchNumber appended to the
                            ' fetched statement text, inside the same transaction.
                            q1 = CallerVerifier.GetString2(-1142140596) & CStr(branchNumber)
                            dst_cmd.CommandText = q1
                            dst_cmd.ExecuteNonQuery()
                        End If
                    Next

                End If

                ' Every target write of this run is discarded, including rows from the preparation
                ' stages. functionReturnValue stays False, so the failure mail is sent.
                If failed = True Then
                    dst_Transaction.Rollback()
                    If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143959540)), logGrid, Nothing, String.Empty, True)
                    msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959540)), CallerVerifier.GetString2(-1144108132))
                    functionReturnValue = False
                Else
                    ' The count reported is savedSalesIds.Count, which leaves out rows skipped
                    ' because their id came back as 0 or less.
                    If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142153088)), savedSalesIds.Count), logGrid, Nothing, String.Empty, True)
                    msgLog += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142153088)), savedSalesIds.Count), CallerVerifier.GetString2(-1144108132))

                    ' The prompt defaults to its second button, and any answer other than Yes
                    ' rolls back and returns False. The Return still passes through both Finally
                    ' blocks, which close dst_con, write the log and send the failure mail.
                    If confirmBeforeSave = True Then
                        'modal simpan proses
                        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143956263)), TranslationModule.Translate(CallerVerifier.GetString2(-1143956418)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then
                            dst_Transaction.Rollback()
                            functionReturnValue = False
                            Return functionReturnValue
                        End If
                    End If

                    ' From here on, later failures cannot undo the target writes.
                    dst_Transaction.Commit()

                    If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143955975)), logGrid, Nothing, String.Empty, True)
                    msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143955975)), CallerVerifier.GetString2(-1144108132))

                    If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142153127)), logGrid, Nothing, String.Empty, True)
                    msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142153127)), CallerVerifier.GetString2(-1144108132))
                    If UlangSTB = True Then

                        ' alamat_pusat is not used afterwards, so this override only affects the
                        ' notification call.
                        If alamat_cabang > 0 Then alamat_pusat = alamat_cabang

                        ' The last argument is True when the KMI stage found at least one new
                        ' code. The result only selects which log line is written.
                        If ReportExporter.NotifyWithSplash(targetConnectionString, alamatstbid, alamat_pusat, progressBar, False, CBool(IIf(newKmiCodes.Count > 0, True, False))) = True Then

                            If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142140188)), logGrid, Nothing, String.Empty, True)
                            msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142140188)), CallerVerifier.GetString2(-1144108132))
                        Else
                            If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142152784)), logGrid, Nothing, String.Empty, True)
                            msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142152784)), CallerVerifier.GetString2(-1144108132))

                        End If
                    Else
                        If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142152945)), logGrid, Nothing, String.Empty, True)
                        msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142152945)), CallerVerifier.GetString2(-1144108132))
                    End If

                    ' One statement built from savedSalesIds, sent to the source in its own
                    ' transaction through ExecuteBatchInTransaction. It runs only after the target
                    ' commit. Its outcome is only logged and does not change the return value.
                    Dim statements As New List(Of String)
                    statements.Add(CallerVerifier.GetString2(-1142152606) & AppHelper.BuildInClauseFromIntegers(savedSalesIds, CallerVerifier.GetString2(-1144101327)))

                    If DataAccess.ExecuteBatchInTransaction(Nothing, statements, 300, sourceConnectionString, Nothing, IsolationLevel.Unspecified) Then

                        If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142140354)), logGrid, Nothing, String.Empty, True)
                        msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142140354)), CallerVerifier.GetString2(-1144108132))
                    Else
                        If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142140021)), logGrid, Nothing, String.Empty, True)
                        msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142140021)), CallerVerifier.GetString2(-1144108132))
                    End If


                    If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905683)), logGrid, Nothing, String.Empty, True)
                    msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905683)), CallerVerifier.GetString2(-1144108132))

                    ' Shown on the success path, just before the result is set to True.
                    GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143905784)), 5000)
                    functionReturnValue = True

                End If
            Catch ex As Exception
                ' After Commit or Rollback, SqlTransaction.Connection is Nothing, so this skips a
                ' second rollback when the exception comes from a step after commit, such as the
                ' notification or the source batch. In that case the function still returns False
                ' while the target changes stay committed.
                If Not dst_Transaction.Connection Is Nothing Then dst_Transaction.Rollback()
                ' lastItem identifies the last main row that was built. It still holds text from
                ' an earlier row, or is empty, when the exception came from a preparation stage.
                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142152618)) & lastItem, logGrid, Nothing, String.Empty, True)
                msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142152618)) & lastItem, CallerVerifier.GetString2(-1144108132))

                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142152695) & ex.Message.ToString, logGrid, Nothing, String.Empty, True)
                msgLog += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142152695) & ex.Message.ToString, CallerVerifier.GetString2(-1144108132))
                If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), logGrid, Nothing, String.Empty, True)
                msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), CallerVerifier.GetString2(-1144108132))

                If showMessages = True Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1142152695) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                functionReturnValue = False
            Finally
                ' Closes the target connection on every exit from the transaction block, including
                ' after Commit and the early Return.
                dst_con.Close()
            End Try
        Catch ex As Exception

            ' Catches failures before the transaction block: the connection tests, settings
            ' lookups, table loads, PrimaryKey assignment and the opening of dst_con.
            If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142152699) & ex.Message.ToString, logGrid, Nothing, String.Empty, True)
            msgLog += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142152699) & ex.Message.ToString, CallerVerifier.GetString2(-1144108132))
            If Not logGrid Is Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), logGrid, Nothing, String.Empty, True)
            msgLog += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), CallerVerifier.GetString2(-1144108132))
            If showMessages = True Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1142152699) & ex.Message.ToString)
            End If

            functionReturnValue = False
        Finally
            ' Logging and mail are each wrapped in a Try with an empty Catch, so no error here can
            ' change the value already decided.
            Try
                ' With a grid, the grid's own rows are used for the log. Without one, the
                ' accumulated msgLog text is written instead.
                If Not logGrid Is Nothing Then
                    AppendGridLog(logGrid, progressBar)
                Else
                    AppendTextLog(msgLog)
                End If
                Try
                    ' One setting holds the failure recipient and another the success recipient. A
                    ' run sends at most one mail, chosen by functionReturnValue. And evaluates
                    ' both sides, so the setting is read even when the result does not match.
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142140130), String.Empty).ToString.Length > 0 And functionReturnValue = False Then
                        MailSender.SendMailBackground(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142140130), String.Empty)), CallerVerifier.GetString2(-1142139654) & namacabang, msgLog, String.Empty, False, String.Empty)
                    End If
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142139713), String.Empty).ToString.Length > 0 And functionReturnValue = True Then
                        MailSender.SendMailBackground(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142139713), String.Empty)), CallerVerifier.GetString2(-1142152687) & namacabang, msgLog, String.Empty, False, String.Empty)
                    End If
                Catch
                End Try
            Catch
            End Try
        End Try
        ' Reached after both Finally blocks. The early Returns deliver the same variable, already
        ' set to False.
        Return functionReturnValue

    End Function


#End Region

#End Region


End Class
