' Copies customers that exist in a source database but not in a target database, together with
' their detail rows, inside one transaction on the target. The flow is linear: test both
' connections, load customer and detail tables from each side, and collect the ids of source
' customers whose key is absent from the target. Then, for each such id, insert the customer, read
' back a new id, and insert and follow up each of its detail rows. Any insert failure rolls back
' every change. A clean run commits, optionally after a Yes/No/Cancel prompt. Progress goes to an
' optional GridView log, an optional progress bar and a local text buffer.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient

Partial Public NotInheritable Class DataImportHelper

    ''' <summary>
    ''' Returns True when the transaction commits or when nothing needed copying. Returns False when
    ''' a connection test fails, any insert fails, any exception occurs, or the user declines the
    ''' commit prompt. logView and progressBar may be Nothing; every use of them is guarded.
    ''' showMessages only controls the error message boxes, while askConfirm controls the final
    ''' commit prompt.
    ''' </summary>
    Public Shared Function SynchronizeDatabase(ByVal sourceConnection As String, ByVal targetConnection As String, ByVal logView As GridView, ByVal progressBar As ProgressBarControl, ByVal askConfirm As Boolean, ByVal showMessages As Boolean, ByVal stepSize As Integer) As Boolean


        ' Set by any failed customer or detail insert, and by a detail row missing a required
        ' value. Once set, the loop stops and the whole transaction is rolled back rather than
        ' committed.
        Dim hasError As Boolean = False
        ' Becomes True only on a commit or when there was nothing to insert; it is the value
        ' returned at the end.
        Dim succeeded As Boolean = False
        Dim sql As String
        Dim relatedValue As String
        ' Each log message is appended here with a timestamp prefix, alongside the grid row, so
        ' the text buffer and the grid carry the same sequence of events.
        Dim logText As String = String.Empty


        Try


            ' The note column is bound on the log grid before any log rows are added to it.
            If logView IsNot Nothing Then GridHelper.BindNoteColumn(logView.GridControl, logView, False)
            ' In a single-line If, every colon-separated statement belongs to the Then part, so
            ' the whole progress-bar reset runs only when a bar was supplied. The range is reset
            ' again once the number of customers to copy is known.
            If progressBar IsNot Nothing Then progressBar.Properties.Step = 1 : progressBar.Properties.PercentView = True : progressBar.Properties.Maximum = 4 : progressBar.Properties.Minimum = 0 : progressBar.EditValue = 0

            ' A failed source test ends the run before any table is loaded or any transaction is
            ' opened, so nothing needs undoing.
            If DataAccess.TestConnectionString(sourceConnection, False) = False Then
                If showMessages Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142144112)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                logText += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142131987)), CallerVerifier.GetString2(-1144108132))
                Return False
            End If
            ' Each log step from here on follows the same pair: a grid row when a grid is present,
            ' and the same translated text appended to logText.
            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143948528)), logView, Nothing, String.Empty, True)

            logText += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143948528)), CallerVerifier.GetString2(-1144108132))

            ' The target is tested only after the source passes, so at most one connection error
            ' is shown per run.
            If DataAccess.TestConnectionString(targetConnection, False) = False Then
                If showMessages Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143904593)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                logText += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143904593)), CallerVerifier.GetString2(-1144108132))
                Return False
            End If
            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143948216)), logView, Nothing, String.Empty, True)
            logText += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143948216)), CallerVerifier.GetString2(-1144108132))

            Dim lookupValue As String = String.Empty
            Dim sourceCustomers As System.Data.DataTable
            Dim targetCustomers As System.Data.DataTable
            Dim sourceDetails As System.Data.DataTable
            Dim targetDetails As System.Data.DataTable
            relatedValue = String.Empty
            ' missingIds holds the ids of source customers to copy. sourceDetailIds and
            ' insertedDetailIds are filled in step, so equal indexes pair a source detail id with
            ' the id it received in the target. insertedIds collects the new customer ids, and its
            ' count decides whether a commit is attempted.
            Dim missingIds As List(Of Integer) = New List(Of Integer)
            Dim sourceDetailIds As List(Of Integer) = New List(Of Integer)
            Dim insertedDetailIds As List(Of Integer) = New List(Of Integer)
            Dim insertedIds As List(Of Integer) = New List(Of Integer)
            Dim newId As Integer

            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143947908)), logView, Nothing, String.Empty, True)

            logText += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143947908)), CallerVerifier.GetString2(-1144108132))

            sourceCustomers = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947535), sourceConnection)
            ' The primary key must be set before the target table is searched with Rows.Find. The
            ' same key column is used on both customer tables, so rows are matched by that
            ' column's value.
            sourceCustomers.PrimaryKey = {sourceCustomers.Columns.Item(CallerVerifier.GetString2(-1144124964))}
            sourceDetails = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947579), sourceConnection)
            sourceDetails.PrimaryKey = {sourceDetails.Columns.Item(CallerVerifier.GetString2(-1144101327))}

            ' The customer and detail row counts are passed as the first two format arguments; the
            ' same translated format is reused for the target counts.
            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), sourceCustomers.Rows.Count, sourceDetails.Rows.Count), logView, Nothing, String.Empty, True)
            logText += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), sourceCustomers.Rows.Count, sourceDetails.Rows.Count), CallerVerifier.GetString2(-1144108132))

            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143947622)), logView, Nothing, String.Empty, True)

            logText += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143947622)), CallerVerifier.GetString2(-1144108132))

            targetCustomers = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947695), targetConnection)
            ' Rows.Find on targetCustomers throws when the table has no primary key, so this
            ' assignment must stay ahead of the matching loop.
            targetCustomers.PrimaryKey = {targetCustomers.Columns.Item(CallerVerifier.GetString2(-1144124964))}
            targetDetails = DataAccess.FillDataTableFromConnString(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947739), targetConnection)
            targetDetails.PrimaryKey = {targetDetails.Columns.Item(CallerVerifier.GetString2(-1144101327))}


            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), targetCustomers.Rows.Count, targetDetails.Rows.Count), logView, Nothing, String.Empty, True)
            logText += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), targetCustomers.Rows.Count, targetDetails.Rows.Count), CallerVerifier.GetString2(-1144108132))

            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947761)), sourceCustomers.Rows.Count), logView, Nothing, String.Empty, True)
            logText += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947761)), sourceCustomers.Rows.Count), CallerVerifier.GetString2(-1144108132))

            ' Matching uses the primary-key column, but what is recorded for a missing row is its
            ' value in the column used as the detail key. Example: source rows with key values 10,
            ' 11, 12 and other-column values 1, 2, 3, against a target holding only 11, give
            ' missingIds = [1, 3].
            For Each sourceRow As System.Data.DataRow In sourceCustomers.Rows

                ' _currentRow is a class-level field, overwritten on every pass; after the loop it
                ' holds the result of the last lookup only.
                _currentRow = targetCustomers.Rows.Find(sourceRow.Item(CallerVerifier.GetString2(-1144124964)))
                If _currentRow Is Nothing Then missingIds.Add(sourceRow.Item(CallerVerifier.GetString2(-1144101327)))

            Next

            ' The count logged here is the number of customers that the transaction below will try
            ' to insert.
            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947356)), missingIds.Count), logView, Nothing, String.Empty, True)
            logText += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947356)), missingIds.Count), CallerVerifier.GetString2(-1144108132))

            '8)   Passare ai clienti non ancora processati

            Dim connection As New SqlConnection(targetConnection)
            ' A single command object carries every statement below. Its Transaction must be set
            ' because SqlClient rejects commands on a connection with a pending transaction unless
            ' they are enlisted in it.
            Dim command As New SqlCommand
            If connection.State = ConnectionState.Open Then connection.Close()
            If connection.State = ConnectionState.Closed Then connection.Open()
            ' All target writes from here on share this transaction, so a rollback undoes every
            ' customer and detail inserted in this run, not only the one that failed.
            Dim transaction As System.Data.SqlClient.SqlTransaction = connection.BeginTransaction(IsolationLevel.ReadUncommitted)
            command.Connection = connection
            command.Transaction = transaction

            Try

                Dim customerTable As System.Data.DataTable
                Dim newDetailId As Integer

                If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143962587)) + CallerVerifier.GetString2(-1144118488) + missingIds.Count.ToString, logView, Nothing, String.Empty, True)
                logText += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143962587)) + CallerVerifier.GetString2(-1144118488) + missingIds.Count.ToString, CallerVerifier.GetString2(-1144108132))

                ' The bar is rescaled to one step per missing customer. With 3 customers, each
                ' PerformStep adds 1 of 3, so the bar reaches 100% on the last customer. With
                ' none, the maximum is 0 and the loop below never runs.
                If progressBar IsNot Nothing Then progressBar.Properties.Step = 1 : progressBar.Properties.PercentView = True : progressBar.Properties.Maximum = missingIds.Count : progressBar.Properties.Minimum = 0 : progressBar.EditValue = 0

                ' An empty missingIds skips the loop entirely and leads to the no-op success
                ' branch after it.
                For index As Integer = 0 To missingIds.Count - 1

                    If progressBar IsNot Nothing Then progressBar.PerformStep()
                    If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142144249)), missingIds.Item(index)), logView, Nothing, String.Empty, True)
                    logText += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143962130)), missingIds.Item(index)), CallerVerifier.GetString2(-1144108132))

                    ' The id comes from the Integer list, so only its digits are placed into the
                    ' query text.
                    sql = CallerVerifier.GetString2(-1143962223) & missingIds.Item(index) & CallerVerifier.GetString2(-1144100262)

                    ' The full customer row is read from the source connection, which lies outside
                    ' the target transaction. Only the target writes can be rolled back.
                    customerTable = DataAccess.FillDataTableFromConnString(sql, CallerVerifier.GetString2(-1144368560), sourceConnection)
                    customerTable.PrimaryKey = {customerTable.Columns.Item(CallerVerifier.GetString2(-1144101327))}

                    If customerTable IsNot Nothing Then

                        ' Only the first row is used. If the query returns no rows, Rows(0)
                        ' throws, and the outer Catch rolls back the whole run.
                        Dim customerRow As System.Data.DataRow = customerTable.Rows(0)

                        ' The seed column text must name the two columns whose values begin
                        ' valueList on the next line, in the same order. Every later helper call
                        ' receives both lists.
                        Dim fieldList As String = CallerVerifier.GetString2(-1143962292)

                        ' The two seed values are the row's first column, quoted by
                        ' QuoteWithSuffix, and the second column with quotes escaped, joined by a
                        ' separator string.
                        Dim valueList As String = AppHelper.QuoteWithSuffix(customerRow(CallerVerifier.GetString2(-1144232891)), String.Empty) + CallerVerifier.GetString2(-1144274041) + AppHelper.EscapeQuotes(customerRow.Item(CallerVerifier.GetString2(-1144102463))) + CallerVerifier.GetString2(-1144101247)
                        ' Column order in fieldList must match value order in valueList, because
                        ' the two are joined unchanged into one statement. New mappings must be
                        ' added through the same helpers so both lists grow together.
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144333463)), CallerVerifier.GetString2(-1143962355), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144105847)), CallerVerifier.GetString2(-1142996912), fieldList, valueList, True, False, False)

                        ' AppendFieldIfNotEmpty is the variant used for columns that may be
                        ' skipped; the other helpers are chosen per column according to its data
                        ' type.
                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1144339634)), CallerVerifier.GetString2(-1142996615), fieldList, valueList)

                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144333234)), CallerVerifier.GetString2(-1142996948), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144181363)), CallerVerifier.GetString2(-1142996988), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144328619)), CallerVerifier.GetString2(-1143962349), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144181346)), CallerVerifier.GetString2(-1142996483), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1143961873)), CallerVerifier.GetString2(-1143961869), fieldList, valueList)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144328739)), CallerVerifier.GetString2(-1143961915), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144181396)), CallerVerifier.GetString2(-1142996567), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1144339952)), CallerVerifier.GetString2(-1142996667), fieldList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1144216597)), CallerVerifier.GetString2(-1143768971), fieldList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1143961903)), CallerVerifier.GetString2(-1143961947), fieldList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1143635855)), CallerVerifier.GetString2(-1143961969), fieldList, valueList)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1143961959)), CallerVerifier.GetString2(-1143961961), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144237197)), CallerVerifier.GetString2(-1144495361), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1143962013), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1142982715)), CallerVerifier.GetString2(-1144355741), fieldList, valueList)
                        ' Decimal, quoted and boolean columns each go through their own helper, so
                        ' the value text matches the column's type in the generated statement.
                        AppHelper.AppendDecimalField(customerRow(CallerVerifier.GetString2(-1143961997)), CallerVerifier.GetString2(-1143962048), fieldList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1144223682)), CallerVerifier.GetString2(-1143962069), fieldList, valueList)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1143962053)), CallerVerifier.GetString2(-1143962097), fieldList, valueList, True, False, False)

                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1144909681)), CallerVerifier.GetString2(-1142996674), fieldList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1144293758)), CallerVerifier.GetString2(-1142996713), fieldList, valueList)

                        AppHelper.AppendQuotedField(customerRow(CallerVerifier.GetString2(-1144148117)), CallerVerifier.GetString2(-1143962095), fieldList, valueList)
                        AppHelper.AppendDecimalField(customerRow(CallerVerifier.GetString2(-1144148102)), CallerVerifier.GetString2(-1143961626), fieldList, valueList)
                        AppHelper.AppendDecimalField(customerRow(CallerVerifier.GetString2(-1144148107)), CallerVerifier.GetString2(-1143961609), fieldList, valueList)

                        AppHelper.AppendBooleanField(customerRow(CallerVerifier.GetString2(-1144227334)), CallerVerifier.GetString2(-1143021867), fieldList, valueList)
                        AppHelper.AppendBooleanField(customerRow(CallerVerifier.GetString2(-1144913848)), CallerVerifier.GetString2(-1143961657), fieldList, valueList)

                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144475685)), CallerVerifier.GetString2(-1143961644), fieldList, valueList, True, False, False)

                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144231516)), CallerVerifier.GetString2(-1143961677), fieldList, valueList, True, False, False)

                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), fieldList, valueList)


                        AppHelper.AppendDecimalField(customerRow(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), fieldList, valueList)


                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), fieldList, valueList, True, False, False)


                        AppHelper.AppendDecimalField(customerRow(CallerVerifier.GetString2(-1144364389)), CallerVerifier.GetString2(-1142985599), fieldList, valueList)

                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144911170)), CallerVerifier.GetString2(-1142996599), fieldList, valueList, True, False, False)
                        AppHelper.AppendDecimalField(customerRow(CallerVerifier.GetString2(-1144238201)), CallerVerifier.GetString2(-1143028051), fieldList, valueList)

                        AppHelper.AppendBooleanField(customerRow(CallerVerifier.GetString2(-1144913825)), CallerVerifier.GetString2(-1143961735), fieldList, valueList)

                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144117435)), CallerVerifier.GetString2(-1143961791), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144333513)), CallerVerifier.GetString2(-1143961774), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144333447)), CallerVerifier.GetString2(-1143961824), fieldList, valueList, True, False, False)

                        AppHelper.AppendDecimalField(customerRow(CallerVerifier.GetString2(-1144123361)), CallerVerifier.GetString2(-1143961802), fieldList, valueList)


                        AppHelper.AppendBooleanField(customerRow(CallerVerifier.GetString2(-1143372764)), CallerVerifier.GetString2(-1143839971), fieldList, valueList)

                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144904570)), CallerVerifier.GetString2(-1142994111), fieldList, valueList, True, False, False)

                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1143961850)), CallerVerifier.GetString2(-1143961833), fieldList, valueList, True, False, False)

                        AppHelper.AppendQuotedField(customerRow(CallerVerifier.GetString2(-1143961370)), CallerVerifier.GetString2(-1143961357), fieldList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1144397672)), CallerVerifier.GetString2(-1143961394), fieldList, valueList)
                        AppHelper.AppendDecimalField(customerRow(CallerVerifier.GetString2(-1143016839)), CallerVerifier.GetString2(-1143961383), fieldList, valueList)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1143016827)), CallerVerifier.GetString2(-1143961388), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144105421)), CallerVerifier.GetString2(-1144699272), fieldList, valueList, True, False, False)
                        AppHelper.AppendBooleanField(customerRow(CallerVerifier.GetString2(-1143961433)), CallerVerifier.GetString2(-1143961422), fieldList, valueList)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1143961469)), CallerVerifier.GetString2(-1143961452), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1144228118)), CallerVerifier.GetString2(-1143961485), fieldList, valueList)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1143961536)), CallerVerifier.GetString2(-1143961508), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1143961554)), CallerVerifier.GetString2(-1143961538), fieldList, valueList, True, False, False)
                        AppHelper.AppendDecimalField(customerRow(CallerVerifier.GetString2(-1143961588)), CallerVerifier.GetString2(-1143961582), fieldList, valueList)

                        AppHelper.AppendQuotedField(customerRow(CallerVerifier.GetString2(-1143363301)), CallerVerifier.GetString2(-1143961114), fieldList, valueList)

                        AppHelper.AppendQuotedField(customerRow(CallerVerifier.GetString2(-1143961100)), CallerVerifier.GetString2(-1143961121), fieldList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1144390225)), CallerVerifier.GetString2(-1142996265), fieldList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1144390300)), CallerVerifier.GetString2(-1142996346), fieldList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1144390087)), CallerVerifier.GetString2(-1143961184), fieldList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1144651672)), CallerVerifier.GetString2(-1143961161), fieldList, valueList)
                        AppHelper.AppendFieldIfNotEmpty(customerRow(CallerVerifier.GetString2(-1144651706)), CallerVerifier.GetString2(-1143961210), fieldList, valueList)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1143961195)), CallerVerifier.GetString2(-1143961224), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1143961279)), CallerVerifier.GetString2(-1143961260), fieldList, valueList, True, False, False)


                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1143759855)), CallerVerifier.GetString2(-1143961283), fieldList, valueList, True, False, False)


                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1143961343)), CallerVerifier.GetString2(-1143961315), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1143960849)), CallerVerifier.GetString2(-1143960837), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1143960843)), CallerVerifier.GetString2(-1143960895), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144647558)), CallerVerifier.GetString2(-1143960877), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1144207338)), CallerVerifier.GetString2(-1143960927), fieldList, valueList, True, False, False)
                        AppHelper.AppendFieldToLists(customerRow(CallerVerifier.GetString2(-1143960912)), CallerVerifier.GetString2(-1143960954), fieldList, valueList, True, False, False)
                        AppHelper.AppendBooleanField(customerRow(CallerVerifier.GetString2(-1144226110)), CallerVerifier.GetString2(-1143960982), fieldList, valueList)

                        ' The statement is the column list, a joining string, the value list and a
                        ' closing string. A missing or extra helper call would shift columns
                        ' against values.
                        sql = fieldList + CallerVerifier.GetString2(-1144495455) + valueList + CallerVerifier.GetString2(-1144100262)

                        Try

                            command.CommandText = sql
                            ' A failed customer insert marks hasError and leaves the customer loop
                            ' through Exit For. The remaining customers are not attempted and the
                            ' block after the loop rolls back.
                            command.ExecuteNonQuery()
                        Catch ex As Exception
                            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143961063)) & CallerVerifier.GetString2(-1144118488) & customerRow(CallerVerifier.GetString2(-1144124964)), logView, Nothing, String.Empty, True)
                            logText += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143961063)) & CallerVerifier.GetString2(-1144118488) & customerRow(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                            hasError = True
                            Exit For

                        End Try

                        command.CommandText = CallerVerifier.GetString2(-1144354481)
                        ' The scalar result of the follow-up command, run on the same connection
                        ' and transaction, is converted to Integer and used as the new customer's
                        ' id. Detail rows are linked to the customer through this id.
                        newId = command.ExecuteScalar

                        ' Details are copied only for a positive id. Otherwise the failure message
                        ' is logged but hasError stays False, so the run continues and can still
                        ' commit the other customers.
                        If newId > 0 Then

                            insertedIds.Add(newId)
                            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(CallerVerifier.GetString2(-1143960660), customerRow(CallerVerifier.GetString2(-1144124964))), logView, Nothing, String.Empty, True)
                            logText += AppHelper.PrefixWithTimestamp(String.Format(CallerVerifier.GetString2(-1143960660), customerRow(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))

                            ' Detail rows are read from the source using the same customer value
                            ' that was stored in missingIds.
                            sql = CallerVerifier.GetString2(-1142143866) & customerRow(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)

                            ' DataAccess.CurrentReader is shared state. The Finally below closes
                            ' it and sets it back to Nothing on every exit, including the Exit For
                            ' jumps from inside the read loop.
                            DataAccess.CurrentReader = DataAccess.OpenReader(sourceConnection, sql)
                            Try
                                If DataAccess.CurrentReader.HasRows Then

                                    Do While DataAccess.CurrentReader.Read

                                        ' fieldList is reset here and valueList a few lines below,
                                        ' so each detail row gets its own statement with no
                                        ' columns carried over from the previous row.
                                        fieldList = CallerVerifier.GetString2(-1142994092)
                                        ' Both of these source columns are required. If either is
                                        ' null or empty, the whole run is aborted. Exit For here
                                        ' leaves the outer customer loop, not just this Do loop,
                                        ' so no further detail or customer is processed.
                                        If AppHelper.IsNullOrEmptyValue(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144123753))) Or AppHelper.IsNullOrEmptyValue(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404))) Then
                                            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960572)), customerRow.Item(CallerVerifier.GetString2(-1144124964))), logView, Nothing, String.Empty, True)
                                            logText += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960572)), customerRow.Item(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                            hasError = True
                                            Exit For

                                        Else

                                            ' Every detail's value list starts with newId, which
                                            ' ties the detail to the customer just inserted,
                                            ' followed by the two required values with their
                                            ' quotes escaped.
                                            valueList = newId & CallerVerifier.GetString2(-1144274041) & AppHelper.EscapeQuotes(CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144123753)))) & CallerVerifier.GetString2(-1144274019) & AppHelper.EscapeQuotes(CStr(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404)))) & CallerVerifier.GetString2(-1144101247)
                                            AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117424)), CallerVerifier.GetString2(-1143960139), fieldList, valueList, True, False, False)

                                            AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117386)), CallerVerifier.GetString2(-1143960186), fieldList, valueList, True, False, False)
                                            AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117398)), CallerVerifier.GetString2(-1142993681), fieldList, valueList, True, False, False)

                                            AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117435)), CallerVerifier.GetString2(-1143961791), fieldList, valueList, True, False, False)

                                            AppHelper.AppendFieldIfNotEmpty(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144390225)), CallerVerifier.GetString2(-1142996265), fieldList, valueList)
                                            AppHelper.AppendFieldIfNotEmpty(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144390300)), CallerVerifier.GetString2(-1142996346), fieldList, valueList)


                                            AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144098548)), CallerVerifier.GetString2(-1142993713), fieldList, valueList, True, False, False)
                                            AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144118496)), CallerVerifier.GetString2(-1142993704), fieldList, valueList, True, False, False)

                                            AppHelper.AppendFieldToLists(DataAccess.CurrentReader(CallerVerifier.GetString2(-1143961343)), CallerVerifier.GetString2(-1143961315), fieldList, valueList, True, False, False)

                                            ' There are three cases. If the first lookup column is
                                            ' null but its companion has a value, only the
                                            ' dependent record is saved, under the default parent
                                            ' string. If both are null, relatedValue is set
                                            ' directly to that default. Otherwise the parent is
                                            ' saved first by code, and its result becomes the
                                            ' parent for the dependent save.
                                            If DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117347)) Is DBNull.Value Then

                                                If Not DataAccess.CurrentReader(CallerVerifier.GetString2(-1144181384)) Is DBNull.Value Then

                                                    ' SaveRecordWithParent receives the transaction's
                                                    ' command, so any record it writes is committed or
                                                    ' rolled back together with the customer.
                                                    relatedValue = SaveRecordWithParent(command, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144181384)), CallerVerifier.GetString2(-1144117347), CallerVerifier.GetString2(-1144224437), 40, CallerVerifier.GetString2(-1144234784), String.Empty)

                                                Else


                                                    ' This string is the same default passed to the save
                                                    ' calls. Comparing against it below decides whether
                                                    ' the related column is written.
                                                    relatedValue = CallerVerifier.GetString2(-1144224437)

                                                End If

                                            Else

                                                ' The value returned by SaveRecordByCode becomes the
                                                ' parent argument of the dependent save on the next
                                                ' statement, so these two calls must stay in this
                                                ' order.
                                                lookupValue = SaveRecordByCode(command, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117347)), 40, CallerVerifier.GetString2(-1144118350), String.Empty)

                                                relatedValue = SaveRecordWithParent(command, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144181384)), CallerVerifier.GetString2(-1144117347), lookupValue, 40, CallerVerifier.GetString2(-1144234784), String.Empty)

                                            End If

                                            ' The related column is added only when relatedValue
                                            ' differs from the default string. When both lookup
                                            ' columns were null, the detail is inserted without
                                            ' it.
                                            If relatedValue <> CallerVerifier.GetString2(-1144224437) Then
                                                AppHelper.AppendFieldIfNotEmpty(relatedValue, CallerVerifier.GetString2(-1142993665), fieldList, valueList)
                                            End If

                                            sql = fieldList + CallerVerifier.GetString2(-1144495455) + valueList + CallerVerifier.GetString2(-1144100262)
                                            Try
                                                command.CommandText = sql
                                                ' On success, the detail's second required value is
                                                ' logged. On failure, the Catch logs it together
                                                ' with the customer key, sets hasError and leaves
                                                ' the customer loop.
                                                command.ExecuteNonQuery()
                                                If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960213)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404))), logView, Nothing, String.Empty, True)
                                                logText += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960213)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404))), CallerVerifier.GetString2(-1144108132))


                                            Catch ex As Exception
                                                If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960258)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404)), customerRow.Item(CallerVerifier.GetString2(-1144124964))), logView, Nothing, String.Empty, True)
                                                logText += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960258)), DataAccess.CurrentReader(CallerVerifier.GetString2(-1144117404)), customerRow.Item(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                                hasError = True
                                                Exit For
                                            End Try

                                            command.CommandText = CallerVerifier.GetString2(-1144354481)
                                            ' The same follow-up scalar command used for customers
                                            ' supplies the new detail id.
                                            newDetailId = command.ExecuteScalar

                                            sourceDetailIds.Add(CInt(DataAccess.CurrentReader(CallerVerifier.GetString2(-1144101327))))
                                            insertedDetailIds.Add(newDetailId)

                                            ' The middle fragment is chosen by DataAccess.IsDirty,
                                            ' and both new ids are embedded. IIf evaluates both
                                            ' candidate strings, but only the selected one is
                                            ' used. The statement runs in the same transaction as
                                            ' the inserts.
                                            sql = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & newDetailId.ToString & CallerVerifier.GetString2(-1144132016) & newId.ToString & CallerVerifier.GetString2(-1144100262)

                                            command.CommandText = sql
                                            command.ExecuteNonQuery()
                                        End If
                                    Loop

                                End If
                            Finally
                                DataAccess.CurrentReader.Close() : DataAccess.CurrentReader = Nothing
                            End Try

                        Else

                            ' The else branch of the new-id check reuses the insert-failure
                            ' message for this customer without marking an error.
                            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143961063)) & CallerVerifier.GetString2(-1144118488) & customerRow(CallerVerifier.GetString2(-1144124964)), logView, Nothing, String.Empty, True)
                            logText += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143961063)) & CallerVerifier.GetString2(-1144118488) & customerRow(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                        End If
                    Else
                        ' This branch logs the missing customer id when no customer table came
                        ' back from the source.
                        If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143959940)) & CallerVerifier.GetString2(-1144118488) & missingIds.Item(index), logView, Nothing, String.Empty, True)
                        logText += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959940)) & CallerVerifier.GetString2(-1144118488) & missingIds.Item(index), CallerVerifier.GetString2(-1144108132))
                    End If
                Next

                ' Decision table: hasError leads to a rollback and False. Inserts without errors
                ' lead to an optional prompt and then a commit and True. No inserts and no errors
                ' lead to True with no commit, since nothing was written.
                If insertedIds.Count > 0 OrElse hasError Then
                    If hasError Then
                        transaction.Rollback()
                        If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143959540)), logView, Nothing, String.Empty, True)
                        logText += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959540)), CallerVerifier.GetString2(-1144108132))
                        Return False
                    Else

                        If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143960037)), logView, Nothing, String.Empty, True)
                        logText += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143960037)), CallerVerifier.GetString2(-1144108132))
                        If askConfirm Then
                            Dim confirmText As String = TranslationModule.Translate(CallerVerifier.GetString2(-1143956263))
                            Dim confirmCaption As String = TranslationModule.Translate(CallerVerifier.GetString2(-1143956418))
                            ' The prompt defaults to its second button. Any answer other than Yes,
                            ' including Cancel or closing the box, rolls back and returns False.
                            If (XtraMessageBox.Show(confirmText, confirmCaption, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes) Then
                                transaction.Rollback()
                                Return False
                            End If
                        End If
                        ' The commit happens only after the prompt, so a declined prompt leaves
                        ' the target untouched.
                        transaction.Commit()
                        succeeded = True

                    End If
                Else
                    ' Nothing was written in this branch. Closing the connection in Finally ends
                    ' the still-open transaction.
                    succeeded = True

                End If

            Catch ex As Exception
                ' Covers exceptions thrown during the copy, such as a failed scalar conversion or
                ' a missing row. Everything written is rolled back, and the exception message is
                ' logged and optionally shown.
                transaction.Rollback()
                If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142143650)), logView, Nothing, String.Empty, True)
                logText += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142143650)), CallerVerifier.GetString2(-1144108132))
                If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142143731) + ex.Message.ToString, logView, Nothing, String.Empty, True)
                logText += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142143731) + ex.Message.ToString, CallerVerifier.GetString2(-1144108132))
                If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), logView, Nothing, String.Empty, True)
                logText += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), CallerVerifier.GetString2(-1144108132))
                If showMessages Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1142143731) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                Return False
            Finally
                ' The connection is closed on every path out of the transaction block, including
                ' the Return statements inside it.
                connection.Close()
            End Try


        Catch ex As Exception
            ' Catches exceptions raised before the transaction exists, such as while loading the
            ' four tables. It also catches exceptions from a Rollback call in the inner Catch,
            ' which propagate out after the Finally runs.
            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142143719) + ex.Message.ToString, logView, Nothing, String.Empty, True)
            logText += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142143719) + ex.Message.ToString, CallerVerifier.GetString2(-1144108132))
            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), logView, Nothing, String.Empty, True)
            logText += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), CallerVerifier.GetString2(-1144108132))
            If showMessages Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1142143719) + ex.Message.ToString)
            End If
            Return False
        End Try

        ' This is reached only when the transaction block finished without returning, so succeeded
        ' reflects a commit or an empty run.
        Return succeeded

    End Function


End Class
