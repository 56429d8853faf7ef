' Copies rows that exist in a source SQL Server database but not in a target one into the target.
' It also copies their dependent rows, every loaded line row and the detail rows of each line, all
' inside one transaction on the target connection. SyncTables first checks both connection
' strings, then loads keyed tables from both sides and lists the source rows whose key has no
' match in the target. It inserts each such row with its dependent rows, then inserts line rows
' mapped to target item ids. It commits only if no step flagged an error and, when asked, the user
' agrees. Progress is written to an optional GridView log and progress bar while the same text
' accumulates in logText. After a commit a follow-up batch runs against the source for the copied
' line ids, and the outer Finally stores the log and may send a result mail.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class DataImportHelper

    ''' <summary>
    ''' Returns True only after the target transaction has been committed. Every early validation
    ''' exit, flagged error or declined confirmation returns False. An exception raised after the
    ''' commit still returns True because the inner Catch copies committed into result. logView and
    ''' progressBar may be Nothing, and every UI call is guarded for that. syncId picks the numbered
    ''' option on the target and is appended to a statement run once for each inserted line.
    ''' </summary>
    Public Shared Function SyncTables(ByVal sourceConnection As String, ByVal targetConnection As String, ByVal syncId As Integer, ByVal logView As GridView, ByVal progressBar As ProgressBarControl, ByVal askConfirmation As Boolean, ByVal showMessages As Boolean) As Boolean

        ' The note column is bound before any log row is added, so every later
        ' AddTimestampedLogRow call writes into a grid that already has that column.
        If logView IsNot Nothing Then
            GridHelper.BindNoteColumn(logView.GridControl, logView, False)
        End If

        ' These locals are shared by all phases. sourceRow, for example, is reused as the loop
        ' variable first for items and then for lines, and columnList and valueList are rebuilt
        ' for each statement.
        Dim sourceRow As DataRow
        Dim logText As String = String.Empty
        Dim command As SqlCommand
        Dim sql As String
        Dim missingIds As List(Of Integer)
        Dim detailRow As DataRow
        ' Stays False unless the commit path sets it. The mail step in the outer Finally reads it
        ' to choose between the failure and the success recipient.
        Dim result As Boolean = False
        Dim columnList As String
        Dim valueList As String
        Dim index As Integer
        ' Set when an item, dependent row or line cannot be copied. It decides between rollback
        ' and commit after the copy phases, and a True value also skips the line phase entirely.
        Dim hasError As Boolean
        Dim sourceTable As DataTable
        Dim connection As SqlConnection
        Dim targetTable As DataTable
        Dim parentCode As String
        Dim position As Integer
        Dim itemTable As DataTable
        Dim linesTable As DataTable
        Dim sourceKeyTable As DataTable
        Dim transaction As SqlTransaction
        Dim detailsTable As DataTable
        Dim optionEnabled As Boolean
        Dim targetKeyTable As DataTable
        ' Holds the opening part of the value list of the last line processed. The inner Catch
        ' logs it so a failed statement can be traced. It is only assigned in the line loop, so
        ' exceptions raised earlier log it empty.
        Dim lastLineValues As String
        Dim newId As Integer
        Dim mappedItemId As Integer
        Dim mappedSubId As Integer
        Dim subjectSuffix As String = String.Empty
        ' Set right after Commit. It lets the inner Catch return True when something after the
        ' commit throws, because the data is already stored at that point.
        Dim committed As Boolean = False

        Try
            ' missingIds holds the id-column values of source rows whose key has no match in the
            ' target, in source table order.
            missingIds = New List(Of Integer)
            ' insertedIds receives the new target id of each copied item in the same order as
            ' missingIds. The line phase relies on that order when it maps an item id by position.
            Dim insertedIds As New List(Of Integer)
            ' sourceSubIds and targetSubIds are always appended together, so the same index pairs
            ' a source dependent-row id with the id it received in the target.
            Dim sourceSubIds As New List(Of Integer)
            Dim targetSubIds As New List(Of Integer)
            ' Holds source line ids, not target ids, because the follow-up batch after the commit
            ' runs against the source connection.
            Dim insertedLineIds As New List(Of Integer)
            Dim categoryCode As String
            Dim detailsView As DataView
            Dim followUpQueries As List(Of String)
            ' Stays at -1 unless optionEnabled is True. When it is True, the value read from the
            ' target is written back after a successful copy.
            Dim previousValue As Integer = -1

            lastLineValues = String.Empty
            categoryCode = String.Empty
            parentCode = String.Empty
            itemTable = Nothing
            hasError = False

            ' The first progress range is 4 steps. The bar is set to 3 after the lines are loaded
            ' and to 4 after the details are loaded, and is later reset for each copy phase.
            If progressBar IsNot Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = 4
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
            End If

            ' An empty source connection string ends the call with False. Because the Return is
            ' inside the Try, the outer Finally still stores the log and may send the failure
            ' mail.
            If sourceConnection = String.Empty Then
                If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142143723)), logView, Nothing, String.Empty, True)
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142143466)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1142143053)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142143466)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1142143053)), CallerVerifier.GetString2(-1144108132))
                result = False
                Return result
            End If

            ' TestConnectionString is checked before any table is loaded, so a source that cannot
            ' be reached fails fast with the same log, message and mail handling as an empty
            ' string.
            If DataAccess.TestConnectionString(sourceConnection, False) = False Then
                If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142144112)), logView, Nothing, String.Empty, True)
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142144112)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142144112)), CallerVerifier.GetString2(-1144108132))
                result = False
                Return result
            End If

            ' Logged only after both source checks have passed. The target connection is then
            ' validated the same way.
            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143948528)), logView, Nothing, String.Empty, True)
            logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143948528)), CallerVerifier.GetString2(-1144108132))

            If targetConnection = String.Empty Then
                If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905508)), logView, Nothing, String.Empty, True)
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143905261)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1143904836)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905261)) & CallerVerifier.GetString2(-1144108132) & TranslationModule.Translate(CallerVerifier.GetString2(-1143904836)), CallerVerifier.GetString2(-1144108132))
                result = False
                Return result
            End If

            If DataAccess.TestConnectionString(targetConnection, False) = False Then
                If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143904593)), logView, Nothing, String.Empty, True)
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143904593)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143904593)), CallerVerifier.GetString2(-1144108132))
                result = False
                Return result
            End If

            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143948216)), logView, Nothing, String.Empty, True)
            logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143948216)), CallerVerifier.GetString2(-1144108132))

            ' Read from the target for this syncId. It decides whether previousValue is captured
            ' now and whether the two extra statements run just before the commit.
            optionEnabled = DataAccess.IsNumberedOptionSet(targetConnection, syncId)

            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142142806)) & CallerVerifier.GetString2(-1142142843) & optionEnabled, logView, Nothing, String.Empty, True)
            logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142142806)) & CallerVerifier.GetString2(-1142142843) & optionEnabled, CallerVerifier.GetString2(-1144108132))

            If optionEnabled Then
                ' The scalar is read before the transaction is opened, so it reflects the target
                ' before any row of this run has been inserted.
                previousValue = DataAccess.QueryIntWithConnectionString(CallerVerifier.GetString2(-1142149950), targetConnection, 30, True)
                If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142149958) & previousValue.ToString, logView, Nothing, String.Empty, True)
                logText &= AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142149958) & previousValue.ToString, CallerVerifier.GetString2(-1144108132))
            End If

            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143947908)), logView, Nothing, String.Empty, True)
            logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143947908)), CallerVerifier.GetString2(-1144108132))

            ' sourceTable and targetTable get the same key column as primary key, so Rows.Find can
            ' match a source key value directly against the target table.
            sourceTable = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947535), sourceConnection)
            sourceTable.PrimaryKey = {sourceTable.Columns(CallerVerifier.GetString2(-1144124964))}

            ' The key tables are keyed on the id column instead. LookupIds later receives
            ' sourceKeyTable together with targetTable to map ids of items that already exist in
            ' the target.
            sourceKeyTable = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947579), sourceConnection)
            sourceKeyTable.PrimaryKey = {sourceKeyTable.Columns(CallerVerifier.GetString2(-1144101327))}

            If logView IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), sourceTable.Rows.Count, sourceKeyTable.Rows.Count), logView, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), sourceTable.Rows.Count, sourceKeyTable.Rows.Count), CallerVerifier.GetString2(-1144108132))

            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143947622)), logView, Nothing, String.Empty, True)
            logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143947622)), CallerVerifier.GetString2(-1144108132))

            targetTable = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947695), targetConnection)
            targetTable.PrimaryKey = {targetTable.Columns(CallerVerifier.GetString2(-1144124964))}

            targetKeyTable = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947739), targetConnection)
            targetKeyTable.PrimaryKey = {targetKeyTable.Columns(CallerVerifier.GetString2(-1144101327))}

            If logView IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), targetTable.Rows.Count, targetKeyTable.Rows.Count), logView, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), targetTable.Rows.Count, targetKeyTable.Rows.Count), CallerVerifier.GetString2(-1144108132))

            If logView IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947761)), sourceTable.Rows.Count), logView, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947761)), sourceTable.Rows.Count), CallerVerifier.GetString2(-1144108132))

            ' Matching uses the key column, but the value recorded is the id column. For example,
            ' a source row whose key value is absent from targetTable and whose id is 17 adds 17
            ' to missingIds. A row whose key is found adds nothing, whatever its id.
            For Each sourceRow In sourceTable.Rows
                ' _currentRow only receives the Find result for the current row. A value of
                ' Nothing marks the row as missing.
                _currentRow = targetTable.Rows.Find(sourceRow(CallerVerifier.GetString2(-1144124964)))
                If _currentRow Is Nothing Then missingIds.Add(CInt(sourceRow(CallerVerifier.GetString2(-1144101327))))
            Next

            If logView IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947356)), missingIds.Count), logView, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947356)), missingIds.Count), CallerVerifier.GetString2(-1144108132))

            ' DoEvents keeps the form repainting between the long table loads, since this whole
            ' method runs on the calling thread.
            Application.DoEvents()
            columnList = CallerVerifier.GetString2(-1142150049)

            ' All source lines are loaded once, up front, with the column list just assigned. They
            ' are keyed on the id column, and later each is either mapped to a newly inserted item
            ' or looked up among items already in the target.
            linesTable = DataAccess.FillDataTableFromConnString(columnList, CallerVerifier.GetString2(-1144397312), sourceConnection)
            linesTable.PrimaryKey = {linesTable.Columns(CallerVerifier.GetString2(-1144101327))}

            If logView IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142150142)) & CallerVerifier.GetString2(-1144118488) & linesTable.Rows.Count.ToString, logView, Nothing, String.Empty, True)
            End If

            If progressBar IsNot Nothing Then progressBar.EditValue = 3

            Application.DoEvents()
            columnList = CallerVerifier.GetString2(-1142149671)

            ' All source detail rows are loaded in one query and filtered in memory for each line
            ' later, instead of being queried once per line.
            detailsTable = DataAccess.FillDataTableFromConnString(columnList, CallerVerifier.GetString2(-1144746991), sourceConnection)
            detailsTable.PrimaryKey = {detailsTable.Columns(CallerVerifier.GetString2(-1144101327))}

            If logView IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142149422)) & CallerVerifier.GetString2(-1144118488) & detailsTable.Rows.Count.ToString, logView, Nothing, String.Empty, True)
            End If

            If progressBar IsNot Nothing Then progressBar.EditValue = 4

            Application.DoEvents()
            ' One connection and one command carry every target write. All inserts, identity reads
            ' and extra statements share the transaction opened below.
            connection = New SqlConnection(targetConnection)
            command = New SqlCommand

            If connection.State = ConnectionState.Open Then connection.Close()

            ' A newly constructed SqlConnection is Closed, so this Open always runs before the
            ' transaction is started.
            If connection.State = ConnectionState.Closed Then connection.Open()

            ' ReadUncommitted applies to reads made through this transaction on the target
            ' connection, including the scalar reads that follow each insert.
            transaction = connection.BeginTransaction(IsolationLevel.ReadUncommitted)

            ' SqlClient refuses to run a command on a connection with a pending local transaction
            ' unless the command's Transaction is set, so both properties are assigned before the
            ' first ExecuteNonQuery.
            command.Connection = connection
            command.Transaction = transaction

            ' Everything from here until the commit or rollback runs under the transaction. Any
            ' exception not caught closer lands in the Catch below, which rolls back, and the
            ' Finally closes the connection.
            Try
                If logView IsNot Nothing Then
                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143962587)) & missingIds.Count.ToString, logView, Nothing, String.Empty, True)
                End If
                logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143962587)) & missingIds.Count.ToString, CallerVerifier.GetString2(-1144108132))

                ' The bar now counts one step per missing item, so with 3 missing ids it runs from
                ' 0 to 3.
                If progressBar IsNot Nothing Then
                    progressBar.Properties.Step = 1
                    progressBar.Properties.PercentView = True
                    progressBar.Properties.Maximum = missingIds.Count
                    progressBar.Properties.Minimum = 0
                    progressBar.EditValue = 0
                End If

                Dim newLineId As Integer
                Dim newSubId As Integer

                ' Each missing id is copied on its own. The loop ends early only through GoTo
                ' secureExit, after a statement failed or a dependent row lacked a required value.
                For index = 0 To missingIds.Count - 1
                    If progressBar IsNot Nothing Then progressBar.PerformStep()

                    If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143962130)), missingIds(index)), logView, Nothing, String.Empty, True)
                    logText &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143962130)), missingIds(index)), CallerVerifier.GetString2(-1144108132))

                    ' The source row for this id is fetched by a query whose text is built around
                    ' the id, and the id column is then set as the primary key of the result.
                    sql = CallerVerifier.GetString2(-1143962223) & missingIds(index) & CallerVerifier.GetString2(-1144100262)
                    itemTable = DataAccess.FillDataTableFromConnString(sql, CallerVerifier.GetString2(-1144368560), sourceConnection)
                    itemTable.PrimaryKey = {itemTable.Columns(CallerVerifier.GetString2(-1144101327))}

                    If itemTable IsNot Nothing Then
                        ' Only the first returned row is copied. The id comes from the source
                        ' itself, so one row is expected.
                        sourceRow = itemTable.Rows(0)

                        ' columnList and valueList are started with two mandatory values: the
                        ' first wrapped by QuoteWithSuffix, the second passed through
                        ' EscapeQuotes. The Append helpers then add optional fields.
                        columnList = CallerVerifier.GetString2(-1143962292)
                        valueList = AppHelper.QuoteWithSuffix(CStr(sourceRow(CallerVerifier.GetString2(-1144232891))), String.Empty) & CallerVerifier.GetString2(-1144274041) & AppHelper.EscapeQuotes(CStr(sourceRow(CallerVerifier.GetString2(-1144102463)))) & CallerVerifier.GetString2(-1144101247)

                        ' Each helper call names one source column and one target column and
                        ' extends columnList and valueList in step, so every column stays at the
                        ' same position as its value. To copy another field, add one call with
                        ' both names, choosing the helper variant the other calls use for that
                        ' kind of field.
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144333463)), CallerVerifier.GetString2(-1143962355), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144105847)), CallerVerifier.GetString2(-1142996912), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144339634)), CallerVerifier.GetString2(-1142996615), columnList, valueList)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144333234)), CallerVerifier.GetString2(-1142996948), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144181363)), CallerVerifier.GetString2(-1142996988), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144328619)), CallerVerifier.GetString2(-1143962349), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144181346)), CallerVerifier.GetString2(-1142996483), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1143961873)), CallerVerifier.GetString2(-1143961869), columnList, valueList)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144328739)), CallerVerifier.GetString2(-1143961915), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144181396)), CallerVerifier.GetString2(-1142996567), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144339952)), CallerVerifier.GetString2(-1142996667), columnList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144216597)), CallerVerifier.GetString2(-1143768971), columnList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1143961903)), CallerVerifier.GetString2(-1143961947), columnList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1143635855)), CallerVerifier.GetString2(-1143961969), columnList, valueList)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143961959)), CallerVerifier.GetString2(-1143961961), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144237197)), CallerVerifier.GetString2(-1144495361), columnList, valueList, True, False, False)
                        ' The key column used to detect missing rows is itself among the copied
                        ' fields.
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1143962013), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1142982715)), CallerVerifier.GetString2(-1144355741), columnList, valueList)
                        AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143961997)), CallerVerifier.GetString2(-1143962048), columnList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144223682)), CallerVerifier.GetString2(-1143962069), columnList, valueList)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143962053)), CallerVerifier.GetString2(-1143962097), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144909681)), CallerVerifier.GetString2(-1142996674), columnList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144293758)), CallerVerifier.GetString2(-1142996713), columnList, valueList)
                        AppHelper.AppendQuotedField(sourceRow(CallerVerifier.GetString2(-1144148117)), CallerVerifier.GetString2(-1143962095), columnList, valueList)
                        AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144148102)), CallerVerifier.GetString2(-1143961626), columnList, valueList)
                        AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144148107)), CallerVerifier.GetString2(-1143961609), columnList, valueList)
                        AppHelper.AppendBooleanField(sourceRow(CallerVerifier.GetString2(-1144227334)), CallerVerifier.GetString2(-1143021867), columnList, valueList)
                        AppHelper.AppendBooleanField(sourceRow(CallerVerifier.GetString2(-1144913848)), CallerVerifier.GetString2(-1143961657), columnList, valueList)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144475685)), CallerVerifier.GetString2(-1143961644), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144231516)), CallerVerifier.GetString2(-1143961677), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), columnList, valueList)
                        AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), columnList, valueList)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), columnList, valueList, True, False, False)
                        AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144364389)), CallerVerifier.GetString2(-1142985599), columnList, valueList)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144911170)), CallerVerifier.GetString2(-1142996599), columnList, valueList, True, False, False)
                        AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144238201)), CallerVerifier.GetString2(-1143028051), columnList, valueList)
                        AppHelper.AppendBooleanField(sourceRow(CallerVerifier.GetString2(-1144913825)), CallerVerifier.GetString2(-1143961735), columnList, valueList)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144117435)), CallerVerifier.GetString2(-1143961791), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144333513)), CallerVerifier.GetString2(-1143961774), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144333447)), CallerVerifier.GetString2(-1143961824), columnList, valueList, True, False, False)
                        AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144123361)), CallerVerifier.GetString2(-1143961802), columnList, valueList)
                        AppHelper.AppendBooleanField(sourceRow(CallerVerifier.GetString2(-1143372764)), CallerVerifier.GetString2(-1143839971), columnList, valueList)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144904570)), CallerVerifier.GetString2(-1142994111), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143961850)), CallerVerifier.GetString2(-1143961833), columnList, valueList, True, False, False)
                        AppHelper.AppendQuotedField(sourceRow(CallerVerifier.GetString2(-1143961370)), CallerVerifier.GetString2(-1143961357), columnList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144397672)), CallerVerifier.GetString2(-1143961394), columnList, valueList)
                        AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143016839)), CallerVerifier.GetString2(-1143961383), columnList, valueList)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143016827)), CallerVerifier.GetString2(-1143961388), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144105421)), CallerVerifier.GetString2(-1144699272), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144228118)), CallerVerifier.GetString2(-1143961485), columnList, valueList)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143961536)), CallerVerifier.GetString2(-1143961508), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143961554)), CallerVerifier.GetString2(-1143961538), columnList, valueList, True, False, False)
                        AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143961588)), CallerVerifier.GetString2(-1143961582), columnList, valueList)
                        AppHelper.AppendQuotedField(sourceRow(CallerVerifier.GetString2(-1143363301)), CallerVerifier.GetString2(-1143961114), columnList, valueList)
                        AppHelper.AppendQuotedField(sourceRow(CallerVerifier.GetString2(-1143961100)), CallerVerifier.GetString2(-1143961121), columnList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144390225)), CallerVerifier.GetString2(-1142996265), columnList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144390300)), CallerVerifier.GetString2(-1142996346), columnList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144390087)), CallerVerifier.GetString2(-1143961184), columnList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144651672)), CallerVerifier.GetString2(-1143961161), columnList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144651706)), CallerVerifier.GetString2(-1143961210), columnList, valueList)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143961195)), CallerVerifier.GetString2(-1143961224), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143961279)), CallerVerifier.GetString2(-1143961260), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143759855)), CallerVerifier.GetString2(-1143961283), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143961343)), CallerVerifier.GetString2(-1143961315), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143960849)), CallerVerifier.GetString2(-1143960837), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143960843)), CallerVerifier.GetString2(-1143960895), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144647558)), CallerVerifier.GetString2(-1143960877), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144207338)), CallerVerifier.GetString2(-1143960927), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143960912)), CallerVerifier.GetString2(-1143960954), columnList, valueList, True, False, False)
                        AppHelper.AppendBooleanField(sourceRow(CallerVerifier.GetString2(-1144226110)), CallerVerifier.GetString2(-1143960982), columnList, valueList)

                        ' The statement is assembled from the column list, a joining fragment, the
                        ' value list and a closing fragment, and runs on the shared transactional
                        ' command.
                        sql = columnList & CallerVerifier.GetString2(-1144495455) & valueList & CallerVerifier.GetString2(-1144100262)
                        Try
                            command.CommandText = sql
                            command.ExecuteNonQuery()
                        Catch
                            If logView IsNot Nothing Then
                                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143961063)) & CallerVerifier.GetString2(-1144118488) & sourceRow(CallerVerifier.GetString2(-1144124964)), logView, Nothing, String.Empty, True)
                            End If

                            logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143961063)) & CallerVerifier.GetString2(-1144118488) & sourceRow(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                            hasError = True
                            GoTo secureExit
                        End Try

                        ' A fixed scalar command run right after the insert on the same connection
                        ' and transaction yields newId. Both the dependent rows and the line
                        ' mapping use that value.
                        command.CommandText = CallerVerifier.GetString2(-1144354481)
                        newId = CInt(command.ExecuteScalar())

                        ' Dependent rows are copied only when newId is positive. Otherwise the
                        ' item is logged and the loop moves to the next id without setting
                        ' hasError.
                        If newId > 0 Then
                            insertedIds.Add(newId)

                            If logView IsNot Nothing Then
                                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960660)), sourceRow(CallerVerifier.GetString2(-1144124964))), logView, Nothing, String.Empty, True)
                            End If
                            logText &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960660)), sourceRow(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))

                            ' Dependent rows of this item are read from the source through a
                            ' reader kept in DataAccess.CurrentReader. The target transaction
                            ' stays open on the other connection while the rows are read.
                            sql = CallerVerifier.GetString2(-1142149505) & sourceRow(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)

                            DataAccess.CurrentReader = DataAccess.OpenReader(sourceConnection, sql)
                            ' The Finally closes and clears the reader on every way out, including
                            ' GoTo secureExit, because leaving a Try block through GoTo still runs
                            ' its Finally.
                            Try

                                If DataAccess.CurrentReader.HasRows Then
                                    Do While DataAccess.CurrentReader.Read
                                        ' columnList is reset for each dependent row, while
                                        ' valueList is rebuilt from scratch below, so no field
                                        ' leaks from one row to the next.
                                        columnList = CallerVerifier.GetString2(-1142994092)

                                        ' Both reader columns are required. If either is null or
                                        ' empty, the whole run is marked failed and stops, since
                                        ' they go into the statement without any default.
                                        If AppHelper.IsNullOrEmptyValue(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144123753))) Or AppHelper.IsNullOrEmptyValue(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404))) Then
                                            If logView IsNot Nothing Then
                                                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960572)), sourceRow(CallerVerifier.GetString2(-1144124964))), logView, Nothing, String.Empty, True)
                                            End If

                                            logText &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960572)), sourceRow(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                            hasError = True
                                            GoTo secureExit
                                        End If

                                        ' The value list begins with newId, which ties each
                                        ' dependent row to the item just inserted, followed by the
                                        ' two required values escaped for quotes.
                                        valueList = newId & CallerVerifier.GetString2(-1144274041) & AppHelper.EscapeQuotes(CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144123753)))) & CallerVerifier.GetString2(-1144274019) & AppHelper.EscapeQuotes(CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404)))) & CallerVerifier.GetString2(-1144101247)

                                        AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117424)), CallerVerifier.GetString2(-1143960139), columnList, valueList, True, False, False)
                                        AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117386)), CallerVerifier.GetString2(-1143960186), columnList, valueList, True, False, False)
                                        AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117398)), CallerVerifier.GetString2(-1142993681), columnList, valueList, True, False, False)
                                        AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117435)), CallerVerifier.GetString2(-1143961791), columnList, valueList, True, False, False)
                                        AppHelper.AppendFieldIfNotEmpty(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144390225)), CallerVerifier.GetString2(-1142996265), columnList, valueList)
                                        AppHelper.AppendFieldIfNotEmpty(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144390300)), CallerVerifier.GetString2(-1142996346), columnList, valueList)
                                        AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144098548)), CallerVerifier.GetString2(-1142993713), columnList, valueList, True, False, False)
                                        AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144118496)), CallerVerifier.GetString2(-1142993704), columnList, valueList, True, False, False)
                                        AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1143961343)), CallerVerifier.GetString2(-1143961315), columnList, valueList, True, False, False)

                                        ' Three cases decide parentCode. If the category column is
                                        ' null but the parent column is not, only the parent
                                        ' record is saved, using the fallback code. If both are
                                        ' null, parentCode becomes that fallback text and nothing
                                        ' is saved. If the category column has a value, its record
                                        ' is saved first and the returned code is passed as the
                                        ' parent of the second save.
                                        If DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117347)) Is DBNull.Value Then
                                            If Not DataAccess.CurrentReader(CallerVerifier.GetString2(-1144181384)) Is DBNull.Value Then
                                                parentCode = SaveRecordWithParent(command, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144181384))), CallerVerifier.GetString2(-1144117347), CallerVerifier.GetString2(-1144224437), 40S, CallerVerifier.GetString2(-1144234784), String.Empty)
                                            Else
                                                parentCode = CallerVerifier.GetString2(-1144224437)
                                            End If

                                        Else
                                            categoryCode = SaveRecordByCode(command, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117347))), 40S, CallerVerifier.GetString2(-1144118350), String.Empty)
                                            parentCode = SaveRecordWithParent(command, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144181384))), CallerVerifier.GetString2(-1144117347), categoryCode, 40S, CallerVerifier.GetString2(-1144234784), String.Empty)
                                        End If

                                        ' parentCode is added as a field only when it differs from
                                        ' the fallback text, so rows with neither category nor
                                        ' parent leave that column out of the insert.
                                        If parentCode <> CallerVerifier.GetString2(-1144224437) Then
                                            AppHelper.AppendFieldIfNotEmpty(parentCode, CallerVerifier.GetString2(-1142993665), columnList, valueList)
                                        End If

                                        sql = columnList & CallerVerifier.GetString2(-1144495455) & valueList & CallerVerifier.GetString2(-1144100262)
                                        ' A failed dependent-row insert is logged with both the
                                        ' row's value and the item key, then stops the run through
                                        ' secureExit in the same way as a failed item insert.
                                        Try
                                            command.CommandText = sql
                                            command.ExecuteNonQuery()

                                            If logView IsNot Nothing Then
                                                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960213)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404))), logView, Nothing, String.Empty, True)
                                            End If
                                            logText &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960213)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404))), CallerVerifier.GetString2(-1144108132))

                                        Catch
                                            If logView IsNot Nothing Then
                                                GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960258)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404)), sourceRow(CallerVerifier.GetString2(-1144124964))), logView, Nothing, String.Empty, True)
                                            End If
                                            logText &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960258)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404)), sourceRow(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                            hasError = True
                                            GoTo secureExit
                                        End Try

                                        ' The new target id is read with another fixed scalar
                                        ' command. It is paired with the source id of this
                                        ' dependent row at the same index of the two parallel
                                        ' lists, which the line phase uses for mapping.
                                        command.CommandText = CallerVerifier.GetString2(-1144203384)
                                        newSubId = CInt(command.ExecuteScalar())
                                        sourceSubIds.Add(CInt(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144101327))))
                                        targetSubIds.Add(newSubId)

                                        ' The statement text depends on DataAccess.IsDirty, which
                                        ' picks one of two fragments. newSubId and newId are both
                                        ' embedded in it, and it runs in the same transaction
                                        ' right after the dependent-row insert.
                                        sql = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & newSubId.ToString & CallerVerifier.GetString2(-1144132016) & newId.ToString & CallerVerifier.GetString2(-1144100262)

                                        command.CommandText = sql
                                        command.ExecuteNonQuery()
                                    Loop
                                End If
                            Finally
                                DataAccess.CurrentReader.Close()
                                DataAccess.CurrentReader = Nothing
                            End Try
                        Else
                            ' Reached when newId was not positive. The same message as a failed
                            ' insert is logged, but the run continues and later items are still
                            ' copied.
                            If logView IsNot Nothing Then
                                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143961063)) & CallerVerifier.GetString2(-1144118488) & sourceRow(CallerVerifier.GetString2(-1144124964)), logView, Nothing, String.Empty, True)
                            End If
                            logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143961063)) & CallerVerifier.GetString2(-1144118488) & sourceRow(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                        End If
                    Else
                        ' Logs the missing id when itemTable came back as Nothing. hasError is not
                        ' set in this branch.
                        If logView IsNot Nothing Then
                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143959940)) & CallerVerifier.GetString2(-1144118488) & CStr(missingIds(index)), logView, Nothing, String.Empty, True)
                        End If
                        logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959940)) & CallerVerifier.GetString2(-1144118488) & CStr(missingIds(index)), CallerVerifier.GetString2(-1144108132))
                    End If
                Next

' Reached either after the last missing id or by GoTo after a failure. hasError is what tells the
' two cases apart from here on.
secureExit:

                If logView IsNot Nothing Then
                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143960037)), logView, Nothing, String.Empty, True)
                End If
                logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143960037)), CallerVerifier.GetString2(-1144108132))

                ' Lines are copied only if every item step succeeded. If not, control falls
                ' straight through to the rollback branch.
                If hasError = False Then

                    ' The bar is reset to one step per loaded line.
                    If progressBar IsNot Nothing Then
                        progressBar.Properties.Step = 1
                        progressBar.Properties.PercentView = True
                        progressBar.Properties.Maximum = linesTable.Rows.Count
                        progressBar.Properties.Minimum = 0
                        progressBar.EditValue = 0
                    End If

                    If logView IsNot Nothing Then
                        GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143959590)), logView, Nothing, String.Empty, True)
                    End If
                    logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959590)), CallerVerifier.GetString2(-1144108132))

                    ' Every row in linesTable is inserted, whether its item was copied in this run
                    ' or was already present in the target.
                    For Each sourceRow In linesTable.Rows
                        If progressBar IsNot Nothing Then progressBar.PerformStep()
                        Application.DoEvents()

                        columnList = CallerVerifier.GetString2(-1143959675)

                        ' If the line's item id is among missingIds, its position gives the new
                        ' target id. For example, with missingIds {17, 23} and insertedIds {501,
                        ' 502}, a line pointing at 23 finds position 1 and maps to 502.
                        position = missingIds.IndexOf(CInt(sourceRow(CallerVerifier.GetString2(-1144216835))))
                        If position > -1 Then
                            mappedItemId = insertedIds(position)
                            ' The dependent-row reference of the line must also have been copied
                            ' in this run. If it is not found in sourceSubIds, the run is marked
                            ' failed and the line loop stops.
                            position = sourceSubIds.IndexOf(CInt(sourceRow(CallerVerifier.GetString2(-1143775879))))
                            If position > -1 Then
                                mappedSubId = targetSubIds(position)
                            Else
                                mappedSubId = 0
                                hasError = True
                                Exit For
                            End If
                        Else
                            ' For items that were already in the target, LookupIds resolves the
                            ' target ids from sourceKeyTable and targetTable. A mappedItemId of 0
                            ' after the call is treated as not found, and it fails the run.
                            LookupIds(sourceKeyTable, targetTable, CInt(sourceRow(CallerVerifier.GetString2(-1144216835))), mappedItemId, mappedSubId)
                            If mappedItemId = 0 Then
                                If logView IsNot Nothing Then
                                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143959722)) & sourceRow(CallerVerifier.GetString2(-1144216835)), logView, Nothing, String.Empty, True)
                                End If
                                logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959722)) & sourceRow(CallerVerifier.GetString2(-1144216835)), CallerVerifier.GetString2(-1144108132))
                                hasError = True
                                Exit For
                            End If
                        End If

                        ' The value list begins with fixed line fields, with mappedItemId in the
                        ' middle so the line points at the target item instead of the source one.
                        valueList = AppHelper.QuoteWithSuffix(CStr(sourceRow(CallerVerifier.GetString2(-1144104745))), String.Empty) & CallerVerifier.GetString2(-1144185606) & sourceRow(CallerVerifier.GetString2(-1144118301)) & CallerVerifier.GetString2(-1144016215) & mappedItemId & CallerVerifier.GetString2(-1144066343) & sourceRow(CallerVerifier.GetString2(-1144118778)) & CallerVerifier.GetString2(-1144185606) & sourceRow(CallerVerifier.GetString2(-1144104207)) & CallerVerifier.GetString2(-1144101247)

                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144839398)), CallerVerifier.GetString2(-1143959309), columnList, valueList)
                        ' Captured after the first optional field and before the rest, so the
                        ' exception log shows the leading values of the line being written when a
                        ' statement failed.
                        lastLineValues = valueList

                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144123118)), CallerVerifier.GetString2(-1144488434), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144396810)), CallerVerifier.GetString2(-1143959359), columnList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(sourceRow(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), columnList, valueList)
                        AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), columnList, valueList)
                        AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143362857)), CallerVerifier.GetString2(-1143959343), columnList, valueList)
                        AppHelper.AppendDecimalField(sourceRow(CallerVerifier.GetString2(-1143362874)), CallerVerifier.GetString2(-1143959392), columnList, valueList)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144204718)), CallerVerifier.GetString2(-1143599377), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144204735)), CallerVerifier.GetString2(-1143515646), columnList, valueList, True, False, False)
                        AppHelper.AppendQuotedField(sourceRow(CallerVerifier.GetString2(-1143363301)), CallerVerifier.GetString2(-1143961114), columnList, valueList)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1143363291)), CallerVerifier.GetString2(-1144016224), columnList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(sourceRow(CallerVerifier.GetString2(-1144207338)), CallerVerifier.GetString2(-1143960927), columnList, valueList, True, False, False)

                        ' This insert has no Try of its own. A failure throws to the inner Catch,
                        ' which rolls back the whole run, items and dependent rows included.
                        sql = columnList & CallerVerifier.GetString2(-1144495455) & valueList & CallerVerifier.GetString2(-1144100262)
                        command.CommandText = sql
                        command.ExecuteNonQuery()

                        command.CommandText = CallerVerifier.GetString2(-1144203384)
                        ' The new line id read on the shared command is the parent id for this
                        ' line's detail rows.
                        newLineId = CInt(command.ExecuteScalar())

                        If newLineId > 0 Then
                            ' The source line id is recorded, not newLineId, because the follow-up
                            ' batch after the commit targets the source database.
                            insertedLineIds.Add(CInt(sourceRow(CallerVerifier.GetString2(-1144101327))))
                            ' detailsTable.DefaultView is shared, so each line replaces the
                            ' RowFilter. ToTable then copies only the detail rows of this source
                            ' line into a separate table before they are inserted.
                            detailsView = detailsTable.DefaultView
                            detailsView.RowFilter = CallerVerifier.GetString2(-1144837497) & sourceRow(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)

                            Dim lineDetails As DataTable = detailsView.ToTable

                            For Each detailRow In lineDetails.Rows

                                columnList = CallerVerifier.GetString2(-1142149321)
                                ' Each detail row starts with newLineId, then one detail column.
                                ' Then comes a value that goes through NormalizeDecimalPoint, so
                                ' its decimal separator does not depend on the current culture.
                                valueList = newLineId.ToString & CallerVerifier.GetString2(-1144066343) & detailRow(CallerVerifier.GetString2(-1144824569)) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144010669))))

                                AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144223682)), CallerVerifier.GetString2(-1143962069), columnList, valueList)
                                AppHelper.AppendFieldToLists(detailRow(CallerVerifier.GetString2(-1144835394)), CallerVerifier.GetString2(-1143959483), columnList, valueList, True, False, False)
                                AppHelper.AppendQuotedField(detailRow(CallerVerifier.GetString2(-1144835453)), CallerVerifier.GetString2(-1143959512), columnList, valueList)
                                AppHelper.AppendFieldToLists(detailRow(CallerVerifier.GetString2(-1144123118)), CallerVerifier.GetString2(-1144488434), columnList, valueList, True, False, False)
                                AppHelper.AppendDecimalField(detailRow(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), columnList, valueList)
                                AppHelper.AppendDecimalField(detailRow(CallerVerifier.GetString2(-1143362857)), CallerVerifier.GetString2(-1143959343), columnList, valueList)
                                AppHelper.AppendFieldToLists(detailRow(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), columnList, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(detailRow(CallerVerifier.GetString2(-1143363291)), CallerVerifier.GetString2(-1144016224), columnList, valueList, True, False, False)
                                AppHelper.AppendQuotedField(detailRow(CallerVerifier.GetString2(-1143363301)), CallerVerifier.GetString2(-1143961114), columnList, valueList)
                                AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), columnList, valueList)
                                AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144454629)), CallerVerifier.GetString2(-1143959503), columnList, valueList)

                                sql = columnList & CallerVerifier.GetString2(-1144495455) & valueList & CallerVerifier.GetString2(-1144100262)
                                command.CommandText = sql
                                ' Detail inserts also have no local Try. Any failure goes to the
                                ' inner Catch and rolls back everything.
                                command.ExecuteNonQuery()
                            Next

                            If hasError = True Then
                                Exit For
                            End If

                            ' Runs once for each line that received a positive id, with syncId
                            ' appended to the fixed text, inside the same transaction.
                            sql = CallerVerifier.GetString2(-1142140596) & syncId
                            command.CommandText = sql
                            command.ExecuteNonQuery()
                        End If

                    Next
                End If

                ' Reached for item failures, unmapped lines and missing dependent-row references
                ' alike. Rolling back removes every insert of this run, and result stays False.
                If hasError = True Then

                    transaction.Rollback()

                    If logView IsNot Nothing Then
                        GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143959540)), logView, Nothing, String.Empty, True)
                    End If

                    logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959540)), CallerVerifier.GetString2(-1144108132))
                    result = False

                Else

                    If logView IsNot Nothing Then
                        GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143959142)), logView, Nothing, String.Empty, True)
                    End If
                    logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959142)), CallerVerifier.GetString2(-1144108132))

                    ' With the option set, two fixed statements run in the transaction before the
                    ' commit. The second ends with previousValue read at the start, so both take
                    ' effect only if the commit follows.
                    If optionEnabled Then
                        sql = CallerVerifier.GetString2(-1142148925)
                        command.CommandText = sql
                        command.ExecuteNonQuery()

                        sql = CallerVerifier.GetString2(-1142148645) & previousValue.ToString
                        command.CommandText = sql
                        command.ExecuteNonQuery()

                        If logView IsNot Nothing Then
                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142140188)), logView, Nothing, String.Empty, True)
                        End If
                        logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142140188)), CallerVerifier.GetString2(-1144108132))

                    End If

                    ' When confirmation is requested, only Yes commits. No, the default button,
                    ' and Cancel both roll back and return False, and the Finally blocks still
                    ' close the connection and store the log.
                    If askConfirmation = True Then
                        If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143956263)), TranslationModule.Translate(CallerVerifier.GetString2(-1143956418)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                        Else
                            transaction.Rollback()
                            result = False
                            Return result
                        End If
                    End If

                    ' After Commit the transaction's Connection becomes Nothing. This is what
                    ' keeps the Catch below from trying to roll back a committed transaction.
                    transaction.Commit()
                    committed = True

                    If logView IsNot Nothing Then
                        GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143955975)), logView, Nothing, String.Empty, True)
                    End If
                    logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143955975)), CallerVerifier.GetString2(-1144108132))

                    ' The follow-up batch runs on the source connection in its own transaction,
                    ' with an IN clause built from the source line ids copied above. It is
                    ' separate from the committed target work, so its failure is only logged and
                    ' result still becomes True.
                    followUpQueries = New List(Of String)
                    followUpQueries.Add(CallerVerifier.GetString2(-1143956188) & AppHelper.BuildInClauseFromIntegers(insertedLineIds, CallerVerifier.GetString2(-1144101327)))

                    If DataAccess.ExecuteBatchInTransaction(Nothing, followUpQueries, 300, sourceConnection, Nothing, IsolationLevel.Unspecified) Then
                        If logView IsNot Nothing Then
                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142140354)), logView, Nothing, String.Empty, True)
                        End If
                        logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142140354)), CallerVerifier.GetString2(-1144108132))
                    Else
                        If logView IsNot Nothing Then
                            GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142140021)), logView, Nothing, String.Empty, True)
                        End If
                        logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142140021)), CallerVerifier.GetString2(-1144108132))
                    End If

                    If logView IsNot Nothing Then
                        GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905683)), logView, Nothing, String.Empty, True)
                    End If
                    logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905683)), CallerVerifier.GetString2(-1144108132))

                    ' The alert is shown after a successful commit whether or not the follow-up
                    ' batch succeeded.
                    GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143905784)), 5000)

                    result = True

                End If

            Catch ex As Exception
                ' Rollback is attempted only while the transaction still has a connection, that
                ' is, before any Commit or Rollback has completed.
                If transaction.Connection IsNot Nothing Then transaction.Rollback()
                If logView IsNot Nothing Then
                    ' lastLineValues points to the line whose insert was under way, followed by
                    ' the exception message.
                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142147154)) & lastLineValues, logView, Nothing, String.Empty, True)
                End If
                logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142147154)) & lastLineValues, CallerVerifier.GetString2(-1144108132))
                If logView IsNot Nothing Then
                    GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142147173) & ex.Message.ToString, logView, Nothing, String.Empty, True)
                End If
                logText &= AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142147173) & ex.Message.ToString, CallerVerifier.GetString2(-1144108132))

                If logView IsNot Nothing Then
                    GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), logView, Nothing, String.Empty, True)
                End If
                logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), CallerVerifier.GetString2(-1144108132))

                If showMessages Then XtraMessageBox.Show(CallerVerifier.GetString2(-1142147173) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' False if the failure came before the commit. True if it came afterwards, for
                ' example during the follow-up batch or logging, since the target data is already
                ' stored.
                result = committed
            Finally
                ' The target connection is closed on every path out of the transaction block,
                ' including the early Return after a declined confirmation.
                connection.Close()
            End Try

        Catch ex As Exception
            ' Catches failures outside the transaction block, such as a table load failing before
            ' the connection is opened. No rollback is needed because nothing has been written to
            ' the target yet.
            If logView IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1144134382) & ex.Message.ToString, logView, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1144134382) & ex.Message.ToString, CallerVerifier.GetString2(-1144108132))

            If logView IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), logView, Nothing, String.Empty, True)
            End If
            logText &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), CallerVerifier.GetString2(-1144108132))

            If showMessages Then XtraMessageBox.Show(CallerVerifier.GetString2(-1144134382) & ex.Message.ToString)
            result = False
        Finally
            ' The whole log and mail step is wrapped in empty Catch blocks, so a failure here can
            ' never replace the result or throw to the caller.
            Try

                ' With a grid, the log stored is the grid content together with the progress bar.
                ' Without one, logText, which was built alongside the grid rows all along, is
                ' stored instead.
                If logView IsNot Nothing Then
                    AppendGridLog(logView, progressBar)
                Else
                    AppendTextLog(logText)
                End If

                Try

                    ' Failure mail goes to the first configured address only when result is False.
                    ' Success mail goes to the second address only when result is True, so at most
                    ' one mail is sent per call, and the body is logText in both cases.
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142140130), String.Empty).ToString.Length > 0 And result = False Then
                        MailSender.SendMailBackground(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142140130), String.Empty)),
                           CallerVerifier.GetString2(-1142139654) & subjectSuffix,
                           logText, String.Empty, False, String.Empty)
                    End If

                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142139713), String.Empty).ToString.Length > 0 And result = True Then
                        MailSender.SendMailBackground(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1142139713), String.Empty)),
                            CallerVerifier.GetString2(-1142139751) & subjectSuffix,
                            logText, String.Empty, False, String.Empty)
                    End If

                Catch
                End Try

            Catch

            End Try
        End Try

        ' Returns the result fixed by the paths above. The Finally blocks only log and mail and
        ' never change it.
        Return result

    End Function

End Class
