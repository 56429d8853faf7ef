' Imports data from a source database file into the target store in one OleDb transaction. It can
' first copy branch rows whose key is missing from the target, together with their property rows,
' and then copies row entries and record entries with their detail lines, remapping branch and
' property ids to the newly created ones. The ids made in earlier stages are kept in step with the
' source ids they replace (newBranchIds with missingIds, newPropIds with oldPropIds), and later
' stages read them, so the stages must run in this order. A stage that sets hasError makes the
' rest skip and the transaction roll back, and commit happens only after the optional user
' confirmation. Post-commit scripts and group refreshes then run outside that transaction, and
' every step is reported to the optional list control and to a timestamped log string.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataImporter2

    ''' <summary>
    ''' Returns True once the transaction has committed, including when an exception is raised after
    ''' the commit. It returns False when either file is missing, when any stage sets hasError, when
    ''' the user declines the confirmation, or when an exception happens before commit. logList and
    ''' progressBar may be Nothing, because every use of them is guarded. askConfirm asks for a Yes
    ''' before committing unless silentMode is set. syncBranches turns on the missing-branch copy
    ''' and the id remapping that both later stages rely on.
    ''' </summary>
    Public Shared Function ImportDatabase(sourceFile As String, targetFile As String, logList As ListBoxControl, progressBar As ProgressBarControl, askConfirm As Boolean, syncBranches As Boolean,
                               silentMode As Boolean) As Boolean
        ' Hold the target-side branch id and property id for the current source row. They are
        ' filled either from the parallel new-id lists or by LookupLinkedIds through its output
        ' arguments. They are declared outside every Try, so a value stays from one row to the
        ' next until it is assigned again.
        Dim mappedId As Integer
        Dim mappedSubId As Integer
        ' Outermost Try. Its Finally closes the splash form on every exit, including the early
        ' Returns for missing files and for a declined confirmation.
        Try
            Dim row As DataRow
            ' Every message is appended here with a timestamp prefix, alongside the newest-first
            ' entries in logList, so it grows over the whole run.
            Dim log As String = String.Empty
            Dim detailRow As DataRow
            Dim cmd As OleDbCommand
            Dim sql As String
            Dim propRow As DataRow
            Dim sqlHead As String
            Dim index As Integer
            Dim missingIds As List(Of Integer)
            Dim subRow As DataRow
            Dim valueList As String
            ' One flag shared by all stages. Once it is set, the rows and records stages are
            ' skipped, the transaction is rolled back, and result stays False.
            Dim hasError As Boolean
            ' Becomes True only on the success path near the end. The exception handler copies
            ' committed into it instead.
            Dim result As Boolean = False
            ' Covers file checks, table loading, settings parsing and opening the connection.
            ' Exceptions here go to the handler at 748, which logs them and returns False, because
            ' no transaction exists until 199.
            Try
                Dim targetBranchIds As List(Of Integer)
                Dim sourceTable As DataTable
                Dim targetTable As DataTable
                Dim i As Integer
                Dim itemIds As List(Of Integer)
                Dim sourceKeyTable As DataTable
                Dim scripts As List(Of String)
                Dim trans As OleDbTransaction
                ' Set right after Commit. The exception handler returns this value, so a failure
                ' in the post-commit work still reports the import as saved.
                Dim committed As Boolean = False
                Dim n As Integer
                Dim keyIds As List(Of Integer)
                Dim linkedValue As String
                Dim branchTable As DataTable
                Dim recordTable As DataTable
                Dim view As DataView
                Dim targetKeyTable As DataTable
                Dim sourceRows As DataTable
                Dim conn As OleDbConnection
                Dim j As Integer
                Dim recordDetails As DataTable
                Dim rowDetails As DataTable
                Dim rowGroupIds As List(Of Integer)
                Dim recordGroupIds As List(Of Integer)
                Dim propTable As DataTable
                Dim newBranchIds As List(Of Integer)
                Dim lastValues As String
                Dim newId As Integer
                Dim newBranchId As Integer
                Dim oldPropIds As List(Of Integer)
                Dim newPropIds As List(Of Integer)
                Dim importedRecordIds As List(Of Integer)
                Dim parentValue As String
                Dim importedRowIds As List(Of Integer)
                ' Set True at 104 before it is read. The checkpoint read at 111 and the three
                ' checkpoint statements at 661 to 669 then run.
                Dim hasCheckpoint As Boolean

                ' Every id list starts empty, so the Contains and IndexOf lookups and the
                ' post-commit scripts see only this run's values. missingIds/newBranchIds and
                ' oldPropIds/newPropIds are parallel pairs: position k of the first list holds a
                ' source id, and position k of the second holds the id created for it.
                rowGroupIds = New List(Of Integer)
                recordGroupIds = New List(Of Integer)
                keyIds = New List(Of Integer)
                targetBranchIds = New List(Of Integer)
                itemIds = New List(Of Integer)
                missingIds = New List(Of Integer)
                newBranchIds = New List(Of Integer)
                oldPropIds = New List(Of Integer)
                newPropIds = New List(Of Integer)
                importedRecordIds = New List(Of Integer)
                Dim foundRow As DataRow
                ' Stays -1 until 111 reads the real value from the target file, and only that
                ' value is used by the statements at the end.
                Dim checkpointId As Integer = -1
                lastValues = String.Empty
                parentValue = String.Empty
                linkedValue = String.Empty
                ' Stays Nothing until the branch loop loads a row for the first missing id.
                branchTable = Nothing
                importedRowIds = New List(Of Integer)
                hasError = False

                ' The bar is given a four-step scale while the source tables load. The steps later
                ' set EditValue directly, and each copy stage rescales the bar to its own row
                ' count.
                If progressBar IsNot Nothing Then
                    progressBar.Properties.Step = 1
                    progressBar.Properties.PercentView = True
                    progressBar.Properties.Maximum = 4
                    progressBar.Properties.Minimum = 0
                    progressBar.EditValue = 0
                End If
                ' The source file must exist. Otherwise a message goes to the top of logList
                ' (Insert at index 0 keeps the newest entry first), and the Return still runs the
                ' Finally that closes the splash form.
                If Not IO.File.Exists(sourceFile) Then
                    If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143948440) & sourceFile & CallerVerifier.GetString2(-1143948481))
                    log &= AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1143948440) & sourceFile & CallerVerifier.GetString2(-1143948481), CallerVerifier.GetString2(-1144108132))
                    result = False
                    Return False
                End If
                log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143948528)), CallerVerifier.GetString2(-1144108132))

                ' The target file must exist too, because it is read at 111 and 135 and is the
                ' file the post-commit scripts run against at 705.
                If Not IO.File.Exists(targetFile) Then
                    If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143948101) & targetFile & CallerVerifier.GetString2(-1143948481))
                    log &= AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1143948101) & targetFile & CallerVerifier.GetString2(-1143948481), CallerVerifier.GetString2(-1144108132))
                    result = False
                    Return False
                End If
                log &= AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1143948216), CallerVerifier.GetString2(-1144108132))

                ' Enables the checkpoint path. The id read next is written back at the end inside
                ' the same transaction, so it commits or rolls back together with the imported
                ' data.
                hasCheckpoint = True

                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty).ToString().Length > 0 Then
                    Call Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144149713), String.Empty)))
                End If

                If hasCheckpoint Then
                    ' Read from the target file before any write is made, so the checkpoint
                    ' reflects the target's state before this import.
                    checkpointId = DataAccess2.ExecuteIntQuery(CallerVerifier.GetString2(-1143948271), targetFile, String.Empty)
                    If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143947837) & checkpointId.ToString())
                    log &= AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1143947837) & checkpointId.ToString(), CallerVerifier.GetString2(-1144108132))
                End If
                sourceTable = Nothing
                targetTable = Nothing
                sourceKeyTable = Nothing
                targetKeyTable = Nothing

                ' With syncBranches on, both files' branch tables and key tables are loaded so
                ' that source branches absent from the target can be found and copied first.
                If syncBranches Then
                    If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143947908))
                    log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143947908)), CallerVerifier.GetString2(-1144108132))

                    ' Source reads pass True as the last FillTable argument and target reads pass
                    ' False. The PrimaryKey must be set because DataRowCollection.Find at 147
                    ' throws MissingPrimaryKeyException without one.
                    sourceTable = DataAccess2.FillTable(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947535), sourceFile, String.Empty, True)
                    sourceTable.PrimaryKey = {sourceTable.Columns(CallerVerifier.GetString2(-1144124964))}
                    ' The key table is keyed on the id column and is later handed to
                    ' LookupLinkedIds, which turns a source branch id into target ids.
                    sourceKeyTable = DataAccess2.FillTable(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947579), sourceFile, String.Empty, True)
                    ' Setting a PrimaryKey needs unique values in that column. Duplicates make the
                    ' assignment throw, and the handler at 748 reports it.
                    sourceKeyTable.PrimaryKey = {sourceKeyTable.Columns(CallerVerifier.GetString2(-1144101327))}

                    If logList IsNot Nothing Then logList.Items.Insert(0, String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), sourceTable.Rows.Count, sourceKeyTable.Rows.Count))
                    log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), sourceTable.Rows.Count, sourceKeyTable.Rows.Count), CallerVerifier.GetString2(-1144108132))

                    If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143947622))
                    log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143947622)), CallerVerifier.GetString2(-1144108132))

                    ' The target branch table is keyed on the same column as the source table, so
                    ' the Find below compares values of one column across both files.
                    targetTable = DataAccess2.FillTable(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947695), targetFile, String.Empty, False)
                    targetTable.PrimaryKey = {targetTable.Columns(CallerVerifier.GetString2(-1144124964))}
                    targetKeyTable = DataAccess2.FillTable(CallerVerifier.GetString2(-1143947979), CallerVerifier.GetString2(-1143947739), targetFile, String.Empty, False)
                    targetKeyTable.PrimaryKey = {targetKeyTable.Columns(CallerVerifier.GetString2(-1144101327))}

                    If logList IsNot Nothing Then logList.Items.Insert(0, String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), targetTable.Rows.Count, targetKeyTable.Rows.Count))
                    log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947601)), targetTable.Rows.Count, targetKeyTable.Rows.Count), CallerVerifier.GetString2(-1144108132))

                    If logList IsNot Nothing Then logList.Items.Insert(0, String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947761)), sourceTable.Rows.Count))
                    log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947761)), sourceTable.Rows.Count), CallerVerifier.GetString2(-1144108132))

                    ' A source branch counts as missing when no target row has its key value, and
                    ' what gets recorded is its id column. For example, with source key values A,
                    ' B and C carrying ids 7, 8 and 9, and a target holding A and C, missingIds
                    ' becomes [8].
                    For Each row In sourceTable.Rows
                        foundRow = targetTable.Rows.Find(row(CallerVerifier.GetString2(-1144124964)))
                        If foundRow Is Nothing Then missingIds.Add(CInt(row(CallerVerifier.GetString2(-1144101327))))
                    Next

                    If logList IsNot Nothing Then logList.Items.Insert(0, String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947356)), missingIds.Count))
                    log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143947356)), missingIds.Count), CallerVerifier.GetString2(-1144108132))
                End If

                ' Processes pending window messages so the list and bar repaint during the long
                ' loads. It runs again between each later load and after every copied row.
                Application.DoEvents()

                Dim newPropId As Integer
                ' flagValue stays 0 when the setting is empty. A non-numeric setting makes
                ' Integer.Parse throw, which the handler at 748 catches before anything is
                ' written.
                Dim flagValue As Integer = 0
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144451123), String.Empty) <> String.Empty Then
                    flagValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144451123))))
                End If

                If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143947507) & flagValue.ToString())
                log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143947507)) & flagValue.ToString(), CallerVerifier.GetString2(-1144108132))

                ' flagValue is concatenated into the query text, so only the records it selects
                ' are imported. The details query at 173 uses the same value, which keeps the two
                ' sets consistent.
                sqlHead = CallerVerifier.GetString2(-1143963434) & flagValue.ToString() & CallerVerifier.GetString2(-1144100262)
                recordTable = DataAccess2.FillTable(sqlHead, CallerVerifier.GetString2(-1144829984), sourceFile, String.Empty, True)
                ' Keys recordTable on the id column. recordDetails is keyed the same way, while
                ' record details are matched to a record later through a view filter.
                recordTable.PrimaryKey = {recordTable.Columns(CallerVerifier.GetString2(-1144101327))}
                If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143963498) & recordTable.Rows.Count.ToString())

                If progressBar IsNot Nothing Then progressBar.EditValue = 3
                Application.DoEvents()
                sqlHead = CallerVerifier.GetString2(-1143963601) & flagValue.ToString() & CallerVerifier.GetString2(-1144100262)
                ' Holds all detail lines for the selected records. Each record's lines are picked
                ' at 608 by filtering this table's DefaultView on the record's id.
                recordDetails = DataAccess2.FillTable(sqlHead, CallerVerifier.GetString2(-1144746991), sourceFile, String.Empty, True)
                recordDetails.PrimaryKey = {recordDetails.Columns(CallerVerifier.GetString2(-1144101327))}
                If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143963094) & recordDetails.Rows.Count.ToString())

                If progressBar IsNot Nothing Then progressBar.EditValue = 4
                Application.DoEvents()

                sqlHead = CallerVerifier.GetString2(-1143962653)
                ' The row entries are loaded without the flagValue filter, and their detail lines
                ' at 189 are also unfiltered.
                sourceRows = DataAccess2.FillTable(sqlHead, CallerVerifier.GetString2(-1144397312), sourceFile, String.Empty, True)
                sourceRows.PrimaryKey = {sourceRows.Columns(CallerVerifier.GetString2(-1144101327))}
                If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143962687) & sourceRows.Rows.Count.ToString())

                If progressBar IsNot Nothing Then progressBar.EditValue = 3
                Application.DoEvents()
                sqlHead = CallerVerifier.GetString2(-1143962722)
                rowDetails = DataAccess2.FillTable(sqlHead, CallerVerifier.GetString2(-1144746991), sourceFile, String.Empty, True)
                rowDetails.PrimaryKey = {rowDetails.Columns(CallerVerifier.GetString2(-1144101327))}
                If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143962470) & rowDetails.Rows.Count.ToString())

                If progressBar IsNot Nothing Then progressBar.EditValue = 4
                Application.DoEvents()
                ' Opens one connection from DataAccess2.ConnectionString and one command bound to
                ' a single transaction. Every write until Commit goes through cmd, so a Rollback
                ' undoes all the stages together.
                conn = New OleDbConnection(DataAccess2.ConnectionString)
                cmd = New OleDbCommand()
                ' OleDbCommand.CommandTimeout is in seconds, so each statement may run for 100
                ' seconds before it fails.
                cmd.CommandTimeout = 100
                ' Opening the connection and beginning the transaction happen before the inner
                ' Try. A failure in either therefore reaches the outer handler, which needs no
                ' rollback.
                If conn.State = ConnectionState.Closed Then conn.Open()
                trans = conn.BeginTransaction()
                cmd.Connection = conn
                cmd.Transaction = trans
                ' Inner Try. Its handler rolls back anything not yet committed, and its Finally
                ' closes the connection on every path, including the Return at 681.
                Try

                    If syncBranches Then
                        If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143962587) & missingIds.Count.ToString())
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143962587)) & missingIds.Count.ToString(), CallerVerifier.GetString2(-1144108132))

                        ' The bar is rescaled so that PerformStep advances once per missing id.
                        ' With 5 missing ids, each step is 20 percent.
                        If progressBar IsNot Nothing Then
                            progressBar.Properties.Step = 1
                            progressBar.Properties.PercentView = True
                            progressBar.Properties.Maximum = missingIds.Count
                            progressBar.Properties.Minimum = 0
                            progressBar.EditValue = 0
                        End If

                        For i = 0 To missingIds.Count - 1
                            If progressBar IsNot Nothing Then progressBar.PerformStep()
                            If logList IsNot Nothing Then logList.Items.Insert(0, String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143962130)), missingIds(i)))
                            log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143962130)), missingIds(i)), CallerVerifier.GetString2(-1144108132))
                            sql = CallerVerifier.GetString2(-1143962223) & CStr(missingIds(i)) & CallerVerifier.GetString2(-1144100262)
                            ' The branch row is fetched by its id from the source file, one query
                            ' for each missing id.
                            branchTable = DataAccess2.FillTable(sql, CallerVerifier.GetString2(-1144368560), sourceFile, String.Empty, True)
                            branchTable.PrimaryKey = {branchTable.Columns(CallerVerifier.GetString2(-1144101327))}
                            If branchTable IsNot Nothing Then
                                ' Only the first returned row is copied. If the query returns no
                                ' rows, Rows(0) throws and the handler at 736 rolls back the whole
                                ' import.
                                row = branchTable.Rows(0)

                                ' sqlHead is reset to the fixed column prefix for a branch, and
                                ' valueList starts with the two values that match the leading
                                ' columns: a date formatted by FormatQuotedDate and an escaped
                                ' text value.
                                sqlHead = CallerVerifier.GetString2(-1143962292)
                                valueList = AppHelper.FormatQuotedDate(CStr(row(CallerVerifier.GetString2(-1144232891)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.WrapAndEscapeText(CStr(row(CallerVerifier.GetString2(-1144102463))), False)
                                ' Each Append helper gets the source value, the target column name
                                ' and both strings together, so columns and values stay paired and
                                ' the order of the calls sets the column order. Every
                                ' AppendFieldToLists call in this file passes the same trailing
                                ' True, False, False.
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144333463)), CallerVerifier.GetString2(-1143962355), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144105847)), CallerVerifier.GetString2(-1142996912), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144339634)), CallerVerifier.GetString2(-1142996615), sqlHead, valueList)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144333234)), CallerVerifier.GetString2(-1142996948), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144181363)), CallerVerifier.GetString2(-1142996988), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144328619)), CallerVerifier.GetString2(-1143962349), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144181346)), CallerVerifier.GetString2(-1142996483), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1143961873)), CallerVerifier.GetString2(-1143961869), sqlHead, valueList)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144328739)), CallerVerifier.GetString2(-1143961915), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144181396)), CallerVerifier.GetString2(-1142996567), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144339952)), CallerVerifier.GetString2(-1142996667), sqlHead, valueList)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144216597)), CallerVerifier.GetString2(-1143768971), sqlHead, valueList)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1143961903)), CallerVerifier.GetString2(-1143961947), sqlHead, valueList)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1143635855)), CallerVerifier.GetString2(-1143961969), sqlHead, valueList)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143961959)), CallerVerifier.GetString2(-1143961961), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144237197)), CallerVerifier.GetString2(-1144495361), sqlHead, valueList, True, False, False)
                                ' Copies the value of the column used as the branch match key at
                                ' 147 into the new target row.
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1143962013), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1142982715)), CallerVerifier.GetString2(-1144355741), sqlHead, valueList)
                                AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143961997)), CallerVerifier.GetString2(-1143962048), sqlHead, valueList)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144223682)), CallerVerifier.GetString2(-1143962069), sqlHead, valueList)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143962053)), CallerVerifier.GetString2(-1143962097), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144909681)), CallerVerifier.GetString2(-1142996674), sqlHead, valueList)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144293758)), CallerVerifier.GetString2(-1142996713), sqlHead, valueList)
                                AppHelper.AppendQuotedField(row(CallerVerifier.GetString2(-1144148117)), CallerVerifier.GetString2(-1143962095), sqlHead, valueList)
                                AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1144148102)), CallerVerifier.GetString2(-1143961626), sqlHead, valueList)
                                AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1144148107)), CallerVerifier.GetString2(-1143961609), sqlHead, valueList)
                                AppHelper.AppendBooleanField(row(CallerVerifier.GetString2(-1144227334)), CallerVerifier.GetString2(-1143021867), sqlHead, valueList)
                                AppHelper.AppendBooleanField(row(CallerVerifier.GetString2(-1144913848)), CallerVerifier.GetString2(-1143961657), sqlHead, valueList)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144475685)), CallerVerifier.GetString2(-1143961644), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144231516)), CallerVerifier.GetString2(-1143961677), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), sqlHead, valueList)
                                AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), sqlHead, valueList)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), sqlHead, valueList, True, False, False)
                                AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1144364389)), CallerVerifier.GetString2(-1142985599), sqlHead, valueList)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144911170)), CallerVerifier.GetString2(-1142996599), sqlHead, valueList, True, False, False)
                                AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1144238201)), CallerVerifier.GetString2(-1143028051), sqlHead, valueList)
                                AppHelper.AppendBooleanField(row(CallerVerifier.GetString2(-1144913825)), CallerVerifier.GetString2(-1143961735), sqlHead, valueList)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144117435)), CallerVerifier.GetString2(-1143961791), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144333513)), CallerVerifier.GetString2(-1143961774), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144333447)), CallerVerifier.GetString2(-1143961824), sqlHead, valueList, True, False, False)
                                AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1144123361)), CallerVerifier.GetString2(-1143961802), sqlHead, valueList)
                                AppHelper.AppendBooleanField(row(CallerVerifier.GetString2(-1143372764)), CallerVerifier.GetString2(-1143839971), sqlHead, valueList)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144904570)), CallerVerifier.GetString2(-1142994111), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143961850)), CallerVerifier.GetString2(-1143961833), sqlHead, valueList, True, False, False)
                                AppHelper.AppendQuotedField(row(CallerVerifier.GetString2(-1143961370)), CallerVerifier.GetString2(-1143961357), sqlHead, valueList)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144397672)), CallerVerifier.GetString2(-1143961394), sqlHead, valueList)
                                AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143016839)), CallerVerifier.GetString2(-1143961383), sqlHead, valueList)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143016827)), CallerVerifier.GetString2(-1143961388), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144105421)), CallerVerifier.GetString2(-1144699272), sqlHead, valueList, True, False, False)
                                AppHelper.AppendBooleanField(row(CallerVerifier.GetString2(-1143961433)), CallerVerifier.GetString2(-1143961422), sqlHead, valueList)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143961469)), CallerVerifier.GetString2(-1143961452), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144228118)), CallerVerifier.GetString2(-1143961485), sqlHead, valueList)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143961536)), CallerVerifier.GetString2(-1143961508), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143961554)), CallerVerifier.GetString2(-1143961538), sqlHead, valueList, True, False, False)
                                AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143961588)), CallerVerifier.GetString2(-1143961582), sqlHead, valueList)
                                AppHelper.AppendQuotedField(row(CallerVerifier.GetString2(-1143363301)), CallerVerifier.GetString2(-1143961114), sqlHead, valueList)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143961100)), CallerVerifier.GetString2(-1143961121), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144390225)), CallerVerifier.GetString2(-1142996265), sqlHead, valueList)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144390300)), CallerVerifier.GetString2(-1142996346), sqlHead, valueList)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144390087)), CallerVerifier.GetString2(-1143961184), sqlHead, valueList)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144651672)), CallerVerifier.GetString2(-1143961161), sqlHead, valueList)
                                AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144651706)), CallerVerifier.GetString2(-1143961210), sqlHead, valueList)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143961195)), CallerVerifier.GetString2(-1143961224), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143961279)), CallerVerifier.GetString2(-1143961260), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143759855)), CallerVerifier.GetString2(-1143961283), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143961343)), CallerVerifier.GetString2(-1143961315), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143960849)), CallerVerifier.GetString2(-1143960837), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143960843)), CallerVerifier.GetString2(-1143960895), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144647558)), CallerVerifier.GetString2(-1143960877), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144207338)), CallerVerifier.GetString2(-1143960927), sqlHead, valueList, True, False, False)
                                AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143960912)), CallerVerifier.GetString2(-1143960954), sqlHead, valueList, True, False, False)
                                AppHelper.AppendBooleanField(row(CallerVerifier.GetString2(-1144226110)), CallerVerifier.GetString2(-1143960982), sqlHead, valueList)

                                ' The statement is the column list, a fixed literal, the value
                                ' list and the closing literal. The same assembly is used for
                                ' branch, property, row, record and detail statements.
                                sql = sqlHead & CallerVerifier.GetString2(-1144495455) & valueList & CallerVerifier.GetString2(-1144100262)
                                ' A failing branch statement is logged with the branch's key, sets
                                ' hasError, and leaves the missing-id loop at once. The remaining
                                ' stages are then skipped and the transaction is rolled back at
                                ' 474.
                                Try
                                    cmd.CommandText = sql
                                    cmd.ExecuteNonQuery()
                                Catch ex As Exception
                                    If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143960976) & row(CallerVerifier.GetString2(-1144124964)))
                                    log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143961063)) & CallerVerifier.GetString2(-1144118488) & row(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                                    hasError = True
                                    Exit For
                                End Try

                                ' A scalar query on the same command and transaction supplies the
                                ' id created by the statement just executed. This id becomes the
                                ' parent of the property rows below.
                                cmd.CommandText = CallerVerifier.GetString2(-1144349263)
                                newBranchId = CInt(cmd.ExecuteScalar())
                                ' Positions in newBranchIds are later read with indexes taken from
                                ' missingIds at 407 and 502, so new ids are appended in missing-id
                                ' order.
                                If newBranchId > 0 Then
                                    newBranchIds.Add(newBranchId)
                                    If logList IsNot Nothing Then logList.Items.Insert(0, String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960660)), row(CallerVerifier.GetString2(-1144124964))))
                                    log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960660)), row(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                    ' The source branch's property rows are selected by its id
                                    ' column, the same id that was recorded in missingIds.
                                    sql = CallerVerifier.GetString2(-1143960715) & row(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)
                                    propTable = DataAccess2.FillTable(sql, CallerVerifier.GetString2(-1143960522), sourceFile, String.Empty, True)
                                    If propTable IsNot Nothing Then
                                        For Each propRow In propTable.Rows
                                            sqlHead = CallerVerifier.GetString2(-1142994092)

                                            ' Both of these columns must be non-empty, because
                                            ' they are written unconditionally at 331. Otherwise
                                            ' the failure is logged, hasError is set, and Exit For
                                            ' leaves only the property loop.
                                            If AppHelper.IsNullOrEmptyValue(propRow(CallerVerifier.GetString2(-1144123753))) Or AppHelper.IsNullOrEmptyValue(propRow(CallerVerifier.GetString2(-1144117404))) Then
                                                If logList IsNot Nothing Then logList.Items.Insert(0, String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960572)), row(CallerVerifier.GetString2(-1144124964))))
                                                log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960572)), row(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                                hasError = True
                                                Exit For
                                            End If

                                            ' Each property row starts with newBranchId, which
                                            ' ties it to the branch just created rather than to
                                            ' the source branch id.
                                            valueList = CStr(newBranchId) & CallerVerifier.GetString2(-1144066343) & AppHelper.WrapAndEscapeText(CStr(propRow(CallerVerifier.GetString2(-1144123753))), False) & CallerVerifier.GetString2(-1144066343) & AppHelper.WrapAndEscapeText(CStr(propRow(CallerVerifier.GetString2(-1144117404))), False)
                                            AppHelper.AppendFieldToLists(propRow(CallerVerifier.GetString2(-1144117424)), CallerVerifier.GetString2(-1143960139), sqlHead, valueList, True, False, False)
                                            AppHelper.AppendFieldToLists(propRow(CallerVerifier.GetString2(-1144117386)), CallerVerifier.GetString2(-1143960186), sqlHead, valueList, True, False, False)
                                            AppHelper.AppendFieldToLists(propRow(CallerVerifier.GetString2(-1144117398)), CallerVerifier.GetString2(-1142993681), sqlHead, valueList, True, False, False)
                                            AppHelper.AppendFieldToLists(propRow(CallerVerifier.GetString2(-1144117435)), CallerVerifier.GetString2(-1143961791), sqlHead, valueList, True, False, False)
                                            AppHelper.AppendFieldIfNotEmpty(propRow(CallerVerifier.GetString2(-1144390225)), CallerVerifier.GetString2(-1142996265), sqlHead, valueList)
                                            AppHelper.AppendFieldIfNotEmpty(propRow(CallerVerifier.GetString2(-1144390300)), CallerVerifier.GetString2(-1142996346), sqlHead, valueList)
                                            AppHelper.AppendFieldToLists(propRow(CallerVerifier.GetString2(-1144098548)), CallerVerifier.GetString2(-1142993713), sqlHead, valueList, True, False, False)
                                            AppHelper.AppendFieldToLists(propRow(CallerVerifier.GetString2(-1144118496)), CallerVerifier.GetString2(-1142993704), sqlHead, valueList, True, False, False)
                                            AppHelper.AppendFieldToLists(propRow(CallerVerifier.GetString2(-1143961343)), CallerVerifier.GetString2(-1143961315), sqlHead, valueList, True, False, False)

                                            ' The linked value is resolved in three cases. If the
                                            ' first column is empty and the second has a value, a
                                            ' record is found or added with a fixed parent value.
                                            ' If both are empty, the fixed marker value is used as
                                            ' is. If the first has a value, its parent is found or
                                            ' added first and then passed on for the second
                                            ' lookup.
                                            If propRow(CallerVerifier.GetString2(-1144117347)) Is DBNull.Value Then
                                                If propRow(CallerVerifier.GetString2(-1144181384)) IsNot DBNull.Value Then
                                                    linkedValue = FindOrAddRecordWithKeyOleDb(cmd, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), CStr(propRow(CallerVerifier.GetString2(-1144181384))), CallerVerifier.GetString2(-1144117347), CallerVerifier.GetString2(-1144224437), 40, CallerVerifier.GetString2(-1144234784), String.Empty)
                                                Else
                                                    linkedValue = CallerVerifier.GetString2(-1144224437)
                                                End If
                                            Else
                                                ' The lookup helpers take cmd, so any record they
                                                ' add is part of the same transaction and disappears
                                                ' on rollback.
                                                parentValue = FindOrAddRecordOleDb(cmd, CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144117347), CStr(propRow(CallerVerifier.GetString2(-1144117347))), 40, CallerVerifier.GetString2(-1144118350), String.Empty)
                                                linkedValue = FindOrAddRecordWithKeyOleDb(cmd, CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144181384), CStr(propRow(CallerVerifier.GetString2(-1144181384))), CallerVerifier.GetString2(-1144117347), parentValue, 40, CallerVerifier.GetString2(-1144234784), String.Empty)
                                            End If
                                            ' The fixed value used at 346 means "no linked
                                            ' record". The column is appended only for other
                                            ' values, so the default case leaves the column out of
                                            ' the statement.
                                            If linkedValue <> CallerVerifier.GetString2(-1144224437) Then AppHelper.AppendFieldIfNotEmpty(linkedValue, CallerVerifier.GetString2(-1142993665), sqlHead, valueList)

                                            sql = sqlHead & CallerVerifier.GetString2(-1144495455) & valueList & CallerVerifier.GetString2(-1144100262)
                                            ' A failing property statement is logged with both the
                                            ' property name and the branch key, and sets hasError.
                                            ' Exit For leaves only the property loop.
                                            Try
                                                cmd.CommandText = sql
                                                cmd.ExecuteNonQuery()
                                                If logList IsNot Nothing Then logList.Items.Insert(0, String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960213)), propRow(CallerVerifier.GetString2(-1144117404))))
                                                log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960213)), propRow(CallerVerifier.GetString2(-1144117404))), CallerVerifier.GetString2(-1144108132))
                                            Catch ex As Exception
                                                If logList IsNot Nothing Then logList.Items.Insert(0, String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960258)), propRow(CallerVerifier.GetString2(-1144117404)), row(CallerVerifier.GetString2(-1144124964))))
                                                log &= AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143960258)), propRow(CallerVerifier.GetString2(-1144117404)), row(CallerVerifier.GetString2(-1144124964))), CallerVerifier.GetString2(-1144108132))
                                                hasError = True
                                                Exit For
                                            End Try

                                            ' The id created for the property row is read the same
                                            ' way as the branch id at 312.
                                            cmd.CommandText = CallerVerifier.GetString2(-1144349263)
                                            newPropId = CInt(cmd.ExecuteScalar())
                                            ' The old and new property ids are appended as a pair
                                            ' at the same position. The records stage maps a
                                            ' record's source property id to its new id through
                                            ' this pairing.
                                            oldPropIds.Add(CInt(propRow(CallerVerifier.GetString2(-1144101327))))
                                            newPropIds.Add(newPropId)
                                            ' The statement text depends on DataAccess.IsDirty
                                            ' choosing one of two fragments, and it pairs
                                            ' newPropId with newBranchId. It runs on the same
                                            ' transaction as the inserts.
                                            sql = CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1142993758) & newPropId.ToString() & CallerVerifier.GetString2(-1144132016) & newBranchId.ToString() & CallerVerifier.GetString2(-1144100262)
                                            cmd.CommandText = sql
                                            cmd.ExecuteNonQuery()
                                        Next
                                        ' The property table is disposed after its rows are
                                        ' copied, so only one branch's properties are held at a
                                        ' time.
                                        propTable.Dispose()
                                    End If
                                Else
                                    ' When the scalar id is not positive, the failure is only
                                    ' logged. hasError is left unchanged, and no entry is added to
                                    ' newBranchIds for this id.
                                    If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143960976) & row(CallerVerifier.GetString2(-1144124964)))
                                    log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143961063)) & CallerVerifier.GetString2(-1144118488) & row(CallerVerifier.GetString2(-1144124964)), CallerVerifier.GetString2(-1144108132))
                                End If
                            Else
                                If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143959849) & CStr(missingIds(i)))
                                log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959940)) & CallerVerifier.GetString2(-1144118488) & CStr(missingIds(i)), CallerVerifier.GetString2(-1144108132))
                            End If
                        Next
                        If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143960037))
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143960037)), CallerVerifier.GetString2(-1144108132))
                    End If

                    ' The rows stage runs only if the branch stage finished without error. The bar
                    ' is rescaled to one step per source row.
                    If Not hasError Then
                        If progressBar IsNot Nothing Then
                            progressBar.Properties.Step = 1
                            progressBar.Properties.PercentView = True
                            progressBar.Properties.Maximum = sourceRows.Rows.Count
                            progressBar.Properties.Minimum = 0
                            progressBar.EditValue = 0
                        End If

                        If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143959590))
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959590)), CallerVerifier.GetString2(-1144108132))

                        ' Each source row is written to the target with its branch id remapped.
                        ' Its detail lines then follow, using the newly created row id.
                        For Each row In sourceRows.Rows
                            If progressBar IsNot Nothing Then progressBar.PerformStep()
                            Application.DoEvents()

                            sqlHead = CallerVerifier.GetString2(-1143959675)
                            ' A branch id copied in this run is mapped by position. For example,
                            ' with missingIds [8, 12] and newBranchIds [501, 502], branch 12 maps
                            ' to 502.
                            index = missingIds.IndexOf(CInt(row(CallerVerifier.GetString2(-1144216835))))
                            If index > -1 Then
                                mappedId = newBranchIds(index)
                            Else
                                ' Any other branch id is resolved through LookupLinkedIds. A
                                ' mappedId of 0 means no target branch was found, which is logged
                                ' and stops the stage with hasError.
                                LookupLinkedIds(sourceKeyTable, targetTable, CInt(row(CallerVerifier.GetString2(-1144216835))), mappedId, mappedSubId)
                                If mappedId = 0 Then
                                    If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143959722) & row(CallerVerifier.GetString2(-1144216835)))
                                    log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959722)) & row(CallerVerifier.GetString2(-1144216835)), CallerVerifier.GetString2(-1144108132))
                                    hasError = True
                                    Exit For
                                End If
                            End If

                            ' Distinct group ids are collected for
                            ' SalesReports.ProcessIdsWithProgress after commit. Distinct target
                            ' branch ids are collected for the per-branch scripts at 701.
                            If Not rowGroupIds.Contains(CInt(row(CallerVerifier.GetString2(-1144118778)))) Then rowGroupIds.Add(CInt(row(CallerVerifier.GetString2(-1144118778))))
                            If Not targetBranchIds.Contains(mappedId) Then targetBranchIds.Add(mappedId)
                            ' The leading values are fixed: the formatted date, a row column, the
                            ' mapped branch id, the group id and another row column, joined with
                            ' separator literals that must match the column prefix set at 406.
                            valueList = AppHelper.FormatQuotedDate(CStr(row(CallerVerifier.GetString2(-1144104745)))) & CallerVerifier.GetString2(-1144185606) & row(CallerVerifier.GetString2(-1144118301)) & CallerVerifier.GetString2(-1144016215) & mappedId & CallerVerifier.GetString2(-1144066343) & row(CallerVerifier.GetString2(-1144118778)) & CallerVerifier.GetString2(-1144185606) & row(CallerVerifier.GetString2(-1144104207)) & CallerVerifier.GetString2(-1144101247)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144839398)), CallerVerifier.GetString2(-1143959309), sqlHead, valueList)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144123118)), CallerVerifier.GetString2(-1144488434), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144396810)), CallerVerifier.GetString2(-1143959359), sqlHead, valueList)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143362857)), CallerVerifier.GetString2(-1143959343), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143362874)), CallerVerifier.GetString2(-1143959392), sqlHead, valueList)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144204718)), CallerVerifier.GetString2(-1143599377), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144204735)), CallerVerifier.GetString2(-1143515646), sqlHead, valueList, True, False, False)
                            AppHelper.AppendQuotedField(row(CallerVerifier.GetString2(-1143363301)), CallerVerifier.GetString2(-1143961114), sqlHead, valueList)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143363291)), CallerVerifier.GetString2(-1144016224), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), sqlHead, valueList)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144207338)), CallerVerifier.GetString2(-1143960927), sqlHead, valueList, True, False, False)

                            ' There is no local Try here. A failure goes straight to the handler
                            ' at 736, which rolls back the whole import.
                            sql = sqlHead & CallerVerifier.GetString2(-1144495455) & valueList & CallerVerifier.GetString2(-1144100262)
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()

                            ' The created row id is read with a different scalar command text from
                            ' the one used for branches and records.
                            cmd.CommandText = CallerVerifier.GetString2(-1144202308)
                            newId = CInt(cmd.ExecuteScalar())
                            If newId > 0 Then
                                ' The source ids of written rows are kept for the post-commit
                                ' script at 693.
                                importedRowIds.Add(CInt(row(CallerVerifier.GetString2(-1144101327))))
                                ' Setting RowFilter changes the table's shared DefaultView, and
                                ' ToTable copies the matching rows. The loop therefore iterates a
                                ' snapshot that is unaffected when the next row sets a new filter.
                                view = rowDetails.DefaultView
                                view.RowFilter = CallerVerifier.GetString2(-1144837497) & row(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)
                                Dim filteredDetails As DataTable = view.ToTable()
                                For Each subRow In filteredDetails.Rows
                                    sqlHead = CallerVerifier.GetString2(-1143959369)
                                    ' Each detail line starts with newId, so it attaches to the
                                    ' target row just created. Its numeric value passes through
                                    ' NormalizeDecimalPoint before it is joined.
                                    valueList = newId.ToString() & CallerVerifier.GetString2(-1144066343) & subRow(CallerVerifier.GetString2(-1144824569)) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(subRow(CallerVerifier.GetString2(-1144010669))))
                                    AppHelper.AppendFieldIfNotEmpty(subRow(CallerVerifier.GetString2(-1144223682)), CallerVerifier.GetString2(-1143962069), sqlHead, valueList)
                                    AppHelper.AppendFieldToLists(subRow(CallerVerifier.GetString2(-1144835394)), CallerVerifier.GetString2(-1143959483), sqlHead, valueList, True, False, False)
                                    AppHelper.AppendQuotedField(subRow(CallerVerifier.GetString2(-1144835453)), CallerVerifier.GetString2(-1143959512), sqlHead, valueList)
                                    AppHelper.AppendFieldToLists(subRow(CallerVerifier.GetString2(-1144123118)), CallerVerifier.GetString2(-1144488434), sqlHead, valueList, True, False, False)
                                    AppHelper.AppendDecimalField(subRow(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), sqlHead, valueList)
                                    AppHelper.AppendDecimalField(subRow(CallerVerifier.GetString2(-1143362857)), CallerVerifier.GetString2(-1143959343), sqlHead, valueList)
                                    AppHelper.AppendFieldToLists(subRow(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), sqlHead, valueList, True, False, False)
                                    AppHelper.AppendFieldToLists(subRow(CallerVerifier.GetString2(-1143363291)), CallerVerifier.GetString2(-1144016224), sqlHead, valueList, True, False, False)
                                    AppHelper.AppendQuotedField(subRow(CallerVerifier.GetString2(-1143363301)), CallerVerifier.GetString2(-1143961114), sqlHead, valueList)
                                    AppHelper.AppendFieldIfNotEmpty(subRow(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), sqlHead, valueList)
                                    AppHelper.AppendFieldIfNotEmpty(subRow(CallerVerifier.GetString2(-1144454629)), CallerVerifier.GetString2(-1143959503), sqlHead, valueList)
                                    sql = sqlHead & CallerVerifier.GetString2(-1144495455) & valueList & CallerVerifier.GetString2(-1144100262)
                                    cmd.CommandText = sql
                                    cmd.ExecuteNonQuery()
                                Next
                                If hasError Then
                                    Exit For
                                End If
                            End If
                        Next
                    End If

                    ' A failure in the branch or rows stage rolls back here. After that, the
                    ' records stage is skipped and the guarded rollback at 651 finds no connection
                    ' on the transaction.
                    If hasError Then
                        trans.Rollback()
                        If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143959540))
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959540)), CallerVerifier.GetString2(-1144108132))
                        result = False
                    Else
                        If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143959103))
                        If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143959142))
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959142)), CallerVerifier.GetString2(-1144108132))
                    End If

                    ' The records stage runs only when both earlier stages succeeded. Its bar is
                    ' scaled to the number of selected records.
                    If Not hasError Then
                        If progressBar IsNot Nothing Then
                            progressBar.Properties.Step = 1
                            progressBar.Properties.PercentView = True
                            progressBar.Properties.Maximum = recordTable.Rows.Count
                            progressBar.Properties.Minimum = 0
                            progressBar.EditValue = 0
                        End If
                        If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143959265))
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959265)), CallerVerifier.GetString2(-1144108132))

                        For Each row In recordTable.Rows
                            If progressBar IsNot Nothing Then progressBar.PerformStep()
                            Application.DoEvents()

                            sqlHead = CallerVerifier.GetString2(-1143958842)
                            ' With syncBranches on, both the branch id and the property id have to
                            ' be remapped. Without it, the source values are written unchanged at
                            ' 523 and 524.
                            If syncBranches Then
                                index = missingIds.IndexOf(CInt(row(CallerVerifier.GetString2(-1144216835))))
                                If index > -1 Then
                                    mappedId = newBranchIds(index)
                                    ' For a record under a newly copied branch, its property id
                                    ' must be one of the copied properties. For example,
                                    ' oldPropIds [31, 33] with newPropIds [901, 902] maps 33 to
                                    ' 902. An unknown id stops the stage with hasError and no log
                                    ' entry.
                                    index = oldPropIds.IndexOf(CInt(row(CallerVerifier.GetString2(-1143775879))))
                                    If index > -1 Then
                                        mappedSubId = newPropIds(index)
                                    Else
                                        mappedSubId = 0
                                        hasError = True
                                        Exit For
                                    End If
                                Else
                                    ' A record whose branch already existed in the target is
                                    ' mapped through LookupLinkedIds, which also supplies
                                    ' mappedSubId.
                                    LookupLinkedIds(sourceKeyTable, targetTable, CInt(row(CallerVerifier.GetString2(-1144216835))), mappedId, mappedSubId)
                                    If mappedId = 0 Then
                                        If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143959722) & row(CallerVerifier.GetString2(-1144216835)))
                                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959722)) & row(CallerVerifier.GetString2(-1144216835)), CallerVerifier.GetString2(-1144108132))
                                        hasError = True
                                        Exit For
                                    End If
                                End If
                            Else
                                mappedId = CInt(row(CallerVerifier.GetString2(-1144216835)))
                                mappedSubId = CInt(row(CallerVerifier.GetString2(-1143775879)))
                            End If

                            ' Distinct group ids of records feed
                            ' SalesReports.SyncIdListWithProgress after commit.
                            If Not recordGroupIds.Contains(CInt(row(CallerVerifier.GetString2(-1144118778)))) Then recordGroupIds.Add(CInt(row(CallerVerifier.GetString2(-1144118778))))
                            If Not targetBranchIds.Contains(mappedId) Then targetBranchIds.Add(mappedId)
                            ' A mappedSubId of 0 is written as the same fixed marker value used at
                            ' 346 instead of the number. IIf evaluates both branches, which is
                            ' harmless here because both are plain values.
                            valueList = AppHelper.FormatQuotedDate(CStr(row(CallerVerifier.GetString2(-1144104745)))) & CallerVerifier.GetString2(-1144185606) & row(CallerVerifier.GetString2(-1144118301)) & CallerVerifier.GetString2(-1144016215) & mappedId & CallerVerifier.GetString2(-1144066343) & IIf(mappedSubId = 0, CallerVerifier.GetString2(-1144224437), mappedSubId) & CallerVerifier.GetString2(-1144066343) & row(CallerVerifier.GetString2(-1144118778)) & CallerVerifier.GetString2(-1144185606) & row(CallerVerifier.GetString2(-1144104207)) & CallerVerifier.GetString2(-1144101247)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144105497)), CallerVerifier.GetString2(-1143958940), sqlHead, valueList)
                            ' A snapshot of the leading values, taken before the remaining fields
                            ' are appended. The exception handler at 738 logs it to show which
                            ' record was being written when the failure occurred.
                            lastValues = valueList
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144355584)), CallerVerifier.GetString2(-1143958966), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144355564)), CallerVerifier.GetString2(-1143958948), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144123118)), CallerVerifier.GetString2(-1144488434), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144853197)), CallerVerifier.GetString2(-1143049498), sqlHead, valueList)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144112021)), CallerVerifier.GetString2(-1144295491), sqlHead, valueList)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144127272)), CallerVerifier.GetString2(-1143959003), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1144109908)), CallerVerifier.GetString2(-1143959030), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1144109958)), CallerVerifier.GetString2(-1143959036), sqlHead, valueList)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144396810)), CallerVerifier.GetString2(-1143959359), sqlHead, valueList)
                            ' Distinct values of this column are gathered for the post-commit
                            ' scripts, where each pairs with each collected item id. It is the
                            ' same name string read from the settings key at 106.
                            If Not keyIds.Contains(CInt(row(CallerVerifier.GetString2(-1144149713)))) Then keyIds.Add(CInt(row(CallerVerifier.GetString2(-1144149713))))
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144149713)), CallerVerifier.GetString2(-1143815888), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1144010416)), CallerVerifier.GetString2(-1143959018), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1144122903)), CallerVerifier.GetString2(-1143958553), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1144110079)), CallerVerifier.GetString2(-1143958582), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1144113078)), CallerVerifier.GetString2(-1143958566), sqlHead, valueList)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1143958616)), CallerVerifier.GetString2(-1143958601), sqlHead, valueList)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1143958628)), CallerVerifier.GetString2(-1143958661), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143016839)), CallerVerifier.GetString2(-1143961383), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143958720)), CallerVerifier.GetString2(-1143958691), sqlHead, valueList)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), sqlHead, valueList)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144397593)), CallerVerifier.GetString2(-1143958744), sqlHead, valueList)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1143958726)), CallerVerifier.GetString2(-1143958730), sqlHead, valueList)
                            AppHelper.AppendBooleanField(row(CallerVerifier.GetString2(-1143958784)), CallerVerifier.GetString2(-1143958766), sqlHead, valueList)
                            AppHelper.AppendBooleanField(row(CallerVerifier.GetString2(-1143958302)), CallerVerifier.GetString2(-1143958286), sqlHead, valueList)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1143958336)), CallerVerifier.GetString2(-1143958307), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143958360)), CallerVerifier.GetString2(-1143958337), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143958388)), CallerVerifier.GetString2(-1143958382), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143958426)), CallerVerifier.GetString2(-1143958453), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143018658)), CallerVerifier.GetString2(-1143958434), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143958493)), CallerVerifier.GetString2(-1143958477), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143958527)), CallerVerifier.GetString2(-1143958038), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1144227034)), CallerVerifier.GetString2(-1143961750), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143362857)), CallerVerifier.GetString2(-1143959343), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143362874)), CallerVerifier.GetString2(-1143959392), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143362827)), CallerVerifier.GetString2(-1143958031), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143362844)), CallerVerifier.GetString2(-1143958080), sqlHead, valueList)
                            AppHelper.AppendDecimalField(row(CallerVerifier.GetString2(-1143362837)), CallerVerifier.GetString2(-1143958057), sqlHead, valueList)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144204765)), CallerVerifier.GetString2(-1143515597), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144204718)), CallerVerifier.GetString2(-1143599377), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144204735)), CallerVerifier.GetString2(-1143515646), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144204688)), CallerVerifier.GetString2(-1143515631), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143363291)), CallerVerifier.GetString2(-1144016224), sqlHead, valueList, True, False, False)
                            AppHelper.AppendQuotedField(row(CallerVerifier.GetString2(-1143363301)), CallerVerifier.GetString2(-1143961114), sqlHead, valueList)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143362410)), CallerVerifier.GetString2(-1143958106), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143362340)), CallerVerifier.GetString2(-1143958136), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143362323)), CallerVerifier.GetString2(-1143958126), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143362754)), CallerVerifier.GetString2(-1143958172), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143362737)), CallerVerifier.GetString2(-1143958194), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143362664)), CallerVerifier.GetString2(-1143958192), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144204342)), CallerVerifier.GetString2(-1143958214), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144204314)), CallerVerifier.GetString2(-1143958260), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144204782)), CallerVerifier.GetString2(-1143958250), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144204786)), CallerVerifier.GetString2(-1143957768), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143363004)), CallerVerifier.GetString2(-1143957822), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143362922)), CallerVerifier.GetString2(-1143957845), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144228118)), CallerVerifier.GetString2(-1143961485), sqlHead, valueList)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1144343143)), CallerVerifier.GetString2(-1143957828), sqlHead, valueList)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144102554)), CallerVerifier.GetString2(-1143383395), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144102524)), CallerVerifier.GetString2(-1143957885), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1144207338)), CallerVerifier.GetString2(-1143960927), sqlHead, valueList, True, False, False)
                            AppHelper.AppendBooleanField(row(CallerVerifier.GetString2(-1143957857)), CallerVerifier.GetString2(-1143957909), sqlHead, valueList)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143960912)), CallerVerifier.GetString2(-1143960954), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143957915)), CallerVerifier.GetString2(-1143957902), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143957939)), CallerVerifier.GetString2(-1143957926), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldToLists(row(CallerVerifier.GetString2(-1143957931)), CallerVerifier.GetString2(-1143957984), sqlHead, valueList, True, False, False)
                            AppHelper.AppendFieldIfNotEmpty(row(CallerVerifier.GetString2(-1143957967)), CallerVerifier.GetString2(-1143958014), sqlHead, valueList)

                            ' The record statement runs without a local Try, so a failure here
                            ' also rolls back everything through the handler at 736.
                            sql = sqlHead & CallerVerifier.GetString2(-1144495455) & valueList & CallerVerifier.GetString2(-1144100262)
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()

                            cmd.CommandText = CallerVerifier.GetString2(-1144349263)
                            newId = CInt(cmd.ExecuteScalar())
                            If newId > 0 Then
                                ' The source ids of written records are kept for the post-commit
                                ' script at 692.
                                importedRecordIds.Add(CInt(row(CallerVerifier.GetString2(-1144101327))))
                                ' The same DefaultView-and-snapshot approach as at 446 selects
                                ' this record's detail lines from recordDetails.
                                view = recordDetails.DefaultView
                                view.RowFilter = CallerVerifier.GetString2(-1143957999) & row(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262)
                                Dim filteredRecords As DataTable = view.ToTable()
                                For Each detailRow In filteredRecords.Rows
                                    ' The item ids of written detail lines are collected without
                                    ' duplicates. Each one later gets its own script, plus one
                                    ' script per collected key id.
                                    If Not itemIds.Contains(CInt(detailRow(CallerVerifier.GetString2(-1144315611)))) Then itemIds.Add(CInt(detailRow(CallerVerifier.GetString2(-1144315611))))
                                    sqlHead = CallerVerifier.GetString2(-1143957531)
                                    ' Detail values begin with the new record id, an item id, an
                                    ' escaped text value and another column. They are followed by
                                    ' nine numeric columns, each passed through
                                    ' NormalizeDecimalPoint.
                                    valueList = newId.ToString() & CallerVerifier.GetString2(-1144066343) & detailRow(CallerVerifier.GetString2(-1144315611)) & CallerVerifier.GetString2(-1144066343) & AppHelper.WrapAndEscapeText(CStr(detailRow(CallerVerifier.GetString2(-1144123753))), False) & CallerVerifier.GetString2(-1144066343) & detailRow(CallerVerifier.GetString2(-1144212466)) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144125052)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144126548)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144212035)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144212110)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144010416)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144110079)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144113078)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144123361)))) & CallerVerifier.GetString2(-1144066343) & AppHelper.NormalizeDecimalPoint(CStr(detailRow(CallerVerifier.GetString2(-1144122903))))
                                    AppHelper.AppendBooleanField(detailRow(CallerVerifier.GetString2(-1144746504)), CallerVerifier.GetString2(-1143957725), sqlHead, valueList)
                                    AppHelper.AppendFieldToLists(detailRow(CallerVerifier.GetString2(-1144123118)), CallerVerifier.GetString2(-1144488434), sqlHead, valueList, True, False, False)
                                    AppHelper.AppendFieldToLists(detailRow(CallerVerifier.GetString2(-1144309511)), CallerVerifier.GetString2(-1143957709), sqlHead, valueList, True, False, False)
                                    AppHelper.AppendFieldToLists(detailRow(CallerVerifier.GetString2(-1143016827)), CallerVerifier.GetString2(-1143961388), sqlHead, valueList, True, False, False)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144506837)), CallerVerifier.GetString2(-1143957757), sqlHead, valueList)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144747068)), CallerVerifier.GetString2(-1143957731), sqlHead, valueList)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144397672)), CallerVerifier.GetString2(-1143961394), sqlHead, valueList)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1143957265)), CallerVerifier.GetString2(-1143957276), sqlHead, valueList)
                                    AppHelper.AppendFieldToLists(detailRow(CallerVerifier.GetString2(-1143957915)), CallerVerifier.GetString2(-1143957902), sqlHead, valueList, True, False, False)
                                    AppHelper.AppendDecimalField(detailRow(CallerVerifier.GetString2(-1143016839)), CallerVerifier.GetString2(-1143961383), sqlHead, valueList)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144226630)), CallerVerifier.GetString2(-1143961704), sqlHead, valueList)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144397593)), CallerVerifier.GetString2(-1143958744), sqlHead, valueList)
                                    AppHelper.AppendBooleanField(detailRow(CallerVerifier.GetString2(-1143957257)), CallerVerifier.GetString2(-1143957300), sqlHead, valueList)
                                    AppHelper.AppendBooleanField(detailRow(CallerVerifier.GetString2(-1143957281)), CallerVerifier.GetString2(-1143957292), sqlHead, valueList)
                                    AppHelper.AppendDecimalField(detailRow(CallerVerifier.GetString2(-1144229648)), CallerVerifier.GetString2(-1144348928), sqlHead, valueList)
                                    AppHelper.AppendDecimalField(detailRow(CallerVerifier.GetString2(-1143958388)), CallerVerifier.GetString2(-1143958382), sqlHead, valueList)
                                    AppHelper.AppendDecimalField(detailRow(CallerVerifier.GetString2(-1143018658)), CallerVerifier.GetString2(-1143958434), sqlHead, valueList)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1143957337)), CallerVerifier.GetString2(-1143957366), sqlHead, valueList)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144745669)), CallerVerifier.GetString2(-1143957357), sqlHead, valueList)
                                    AppHelper.AppendBooleanField(detailRow(CallerVerifier.GetString2(-1143957382)), CallerVerifier.GetString2(-1143957427), sqlHead, valueList)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144127086)), CallerVerifier.GetString2(-1143957418), sqlHead, valueList)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1144345480)), CallerVerifier.GetString2(-1143957445), sqlHead, valueList)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1143957501)), CallerVerifier.GetString2(-1143957483), sqlHead, valueList)
                                    AppHelper.AppendDecimalField(detailRow(CallerVerifier.GetString2(-1143956995)), CallerVerifier.GetString2(-1143957049), sqlHead, valueList)
                                    AppHelper.AppendFieldIfNotEmpty(detailRow(CallerVerifier.GetString2(-1143957073)), CallerVerifier.GetString2(-1143957063), sqlHead, valueList)
                                    sql = sqlHead & CallerVerifier.GetString2(-1144495455) & valueList & CallerVerifier.GetString2(-1144100262)
                                    cmd.CommandText = sql
                                    cmd.ExecuteNonQuery()
                                Next
                                If hasError Then
                                    Exit For
                                End If
                            End If
                        Next
                    End If

                    If hasError Then
                        ' DbTransaction.Connection becomes Nothing once a transaction is committed
                        ' or rolled back. This guard therefore avoids a second Rollback after the
                        ' one at 475.
                        If trans.Connection IsNot Nothing Then trans.Rollback()
                        If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143959540))
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143959540)), CallerVerifier.GetString2(-1144108132))
                        result = False
                    Else
                        If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143957111))
                        If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143957170))
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143957170)), CallerVerifier.GetString2(-1144108132))

                        ' The three checkpoint statements use FormLauncher.ColorSchemeIndex and
                        ' checkpointId, and they run before Commit so they stay atomic with the
                        ' import.
                        If hasCheckpoint Then
                            sql = CallerVerifier.GetString2(-1144349287) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348982) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144349090) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1143956819) & checkpointId.ToString()
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = CallerVerifier.GetString2(-1144353437) & CStr(FormLauncher.ColorSchemeIndex) & CallerVerifier.GetString2(-1143956957) & checkpointId.ToString()
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()
                            sql = CallerVerifier.GetString2(-1143956987) & checkpointId.ToString() & CallerVerifier.GetString2(-1144100262)
                            cmd.CommandText = sql
                            cmd.ExecuteNonQuery()

                            If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143956672))
                            log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143956672)), CallerVerifier.GetString2(-1144108132))
                        End If

                        ' A confirmation is asked only when askConfirm is True and silentMode is
                        ' False. The splash form is closed before the modal question is shown.
                        If askConfirm And Not silentMode Then
                            SplashScreenManager.CloseForm(False)

                            ' Any answer other than Yes rolls back and returns False, including
                            ' No, Cancel and closing the box. The default button is the second one
                            ' (No), so pressing Enter discards the import.
                            If Not (XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143956263)), TranslationModule.Translate(CallerVerifier.GetString2(-1143956418)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
                                trans.Rollback()
                                result = False
                                Return False
                            End If
                        End If

                        ' From this point the data is saved. The transaction's Connection becomes
                        ' Nothing, so the handler at 736 skips the rollback and returns committed
                        ' (True).
                        trans.Commit()
                        committed = True
                        If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143955975))
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143955975)), CallerVerifier.GetString2(-1144108132))

                        ' The follow-up scripts run after commit on their own connection through
                        ' RunScriptsWithProgress. The first three act on the ids of copied
                        ' branches, records and rows.
                        scripts = New List(Of String)
                        scripts.Add(CallerVerifier.GetString2(-1143956096) & AppHelper.BuildInClauseFromIntegers(missingIds, CallerVerifier.GetString2(-1144101327)))
                        scripts.Add(CallerVerifier.GetString2(-1143956109) & AppHelper.BuildInClauseFromIntegers(importedRecordIds, CallerVerifier.GetString2(-1144101327)))
                        scripts.Add(CallerVerifier.GetString2(-1143956188) & AppHelper.BuildInClauseFromIntegers(importedRowIds, CallerVerifier.GetString2(-1144101327)))
                        Dim scriptsOk As Boolean
                        ' One script is added per item, plus one per item and key pair, with
                        ' values computed while the list is built. For example, 2 items, 3 keys
                        ' and 4 branches give 3 + 2 × (1 + 3) + 4 = 15 scripts.
                        For index = 0 To itemIds.Count - 1
                            scripts.Add(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & AppHelper.NormalizeDecimalPoint(CStr(ExportHelper.ReadDecimalForId(itemIds(index)))) & CallerVerifier.GetString2(-1144132016) & itemIds(index) & CallerVerifier.GetString2(-1144100262))
                            For j = 0 To keyIds.Count - 1
                                scripts.Add(CallerVerifier.GetString2(-1144486303) & AppHelper.NormalizeDecimalPoint(CStr(ExportHelper.FetchPairAmount(itemIds(index), keyIds(j)))) & CallerVerifier.GetString2(-1144486308) & CStr(itemIds(index)) & CallerVerifier.GetString2(-1144486352) & CStr(keyIds(j)) & CallerVerifier.GetString2(-1144051193))
                            Next
                        Next
                        ' One script is added per distinct target branch. It carries two values
                        ' computed by SalesReports for that branch.
                        For n = 0 To targetBranchIds.Count - 1
                            scripts.Add(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143955733) & AppHelper.NormalizeDecimalPoint(CStr(SalesReports.GetRoundedTotal(targetBranchIds(n), String.Empty, String.Empty))) & CallerVerifier.GetString2(-1143955714) & AppHelper.NormalizeDecimalPoint(CStr(SalesReports.GetRoundedLookup(targetBranchIds(n), String.Empty, String.Empty))) & CallerVerifier.GetString2(-1144132016) & targetBranchIds(n) & CallerVerifier.GetString2(-1144100262))
                        Next

                        ' Runs the scripts against targetFile, reporting on the same progress bar.
                        ' A False result is only logged, and the method still returns True because
                        ' the import is already committed.
                        scriptsOk = DataAccess2.RunScriptsWithProgress(CType(AppHost.AppHost.AppHost(), XtraForm), scripts, targetFile, String.Empty, progressBar, 400, False)
                        If scriptsOk Then
                            If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143955773))
                            log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143955773)), CallerVerifier.GetString2(-1144108132))
                        Else
                            If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143955478))
                            log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143955478)), CallerVerifier.GetString2(-1144108132))
                        End If

                        ' The row groups and the record groups are refreshed one after the other.
                        ' A failure in either is only logged and leaves result True.
                        If SalesReports.ProcessIdsWithProgress(rowGroupIds, Nothing) Then
                            If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143955697))
                            log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143955697)), CallerVerifier.GetString2(-1144108132))
                        Else
                            If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143906114))
                            log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143906114)), CallerVerifier.GetString2(-1144108132))
                        End If

                        If SalesReports.SyncIdListWithProgress(recordGroupIds, Nothing) Then
                            If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143906271))
                            log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905828)), CallerVerifier.GetString2(-1144108132))
                        Else
                            If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143905969))
                            log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905538)), CallerVerifier.GetString2(-1144108132))
                        End If

                        If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143905683))
                        log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905683)), CallerVerifier.GetString2(-1144108132))
                        ' A timed alert with a translated completion message is shown on the
                        ' success path only, just before result becomes True.
                        GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143905784)), 5000)
                        result = True
                    End If

                Catch ex As Exception
                    If trans.Connection IsNot Nothing Then trans.Rollback()
                    If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143905339) & lastValues)
                    log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905348)) & lastValues, CallerVerifier.GetString2(-1144108132))
                    If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143905387) & ex.Message.ToString())
                    log &= AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1143905387) & ex.Message.ToString(), CallerVerifier.GetString2(-1144108132))
                    If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143905439))
                    log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), CallerVerifier.GetString2(-1144108132))
                    ' Returns True when the exception happened after Commit, because the imported
                    ' data is kept. Otherwise it returns False.
                    result = committed
                Finally
                    ' Closes the connection on every path out of the inner Try, including the
                    ' early Return when the user declines.
                    conn.Close()
                End Try
            Catch ex As Exception
                If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143905536) & ex.Message.ToString())
                log &= AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1143905536) & ex.Message.ToString(), CallerVerifier.GetString2(-1144108132))
                If logList IsNot Nothing Then logList.Items.Insert(0, CallerVerifier.GetString2(-1143905439))
                log &= AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143905439)), CallerVerifier.GetString2(-1144108132))
                result = False
            End Try
            Return result
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144331994) & ex.Message.ToString(), 10000)

        Finally
            ' Closes the splash form on every exit, whether the function succeeds, returns early
            ' or fails.
            SplashScreenManager.CloseForm(False)

        End Try
    End Function

End Class
