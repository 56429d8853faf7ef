' Runs ordered batches of SQL upgrade statements against a database whose connection string is
' read from the registry by database name. Each public function builds a list of statement texts
' from CallerVerifier.GetString2 lookups, BuildLogEntry results and Add...Statements calls that
' append to the same list in place, so list order is execution order. The list then runs on one
' SqlCommand inside one local SqlTransaction, and the passed ProgressBarControl advances one step
' per statement. A failure in that batch rolls back the transaction, closes the splash screen,
' optionally shows a message and returns String.Empty, while success returns a method-specific
' string after Commit. RunUpgradeScriptsWithRetry and RunScriptsWithOptionalSection then run a
' second batch whose individual statement failures are ignored.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports DevExpress.Office.History
Imports DevExpress.XtraEditors
Imports DevExpress.Compression
Imports System.IO.Compression
Imports DevExpress.Utils.CommonDialogs.Internal
Imports DevExpress.Utils.Text.Internal
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils
Imports DevExpress.Office.Layout
Imports System.Web
Imports DevExpress.XtraPrinting.BrickExporters
Imports DevExpress.XtraPrinting

Partial Module DatabaseScripts

    ''' <summary>
    ''' Reads two values from the database, then builds and runs the longest statement list in one
    ''' transaction. One value decides whether two extra entries are included, and the other is
    ''' spliced into one statement's text. The registry read, the two pre-queries and the
    ''' SqlConnection construction all sit before the outer Try, so an exception from any of them
    ''' reaches the caller instead of becoming a String.Empty result.
    ''' </summary>
    Public Function RunFullUpgradeScripts(ByVal databaseName As String, ByVal showMessages As Boolean, ByVal progressBar As ProgressBarControl) As String
        ' The same connection string serves the two pre-queries and the transactional connection,
        ' so all of them target the same database.
        Dim connectionString = DataAccess.ReadConnectionFromRegistry(databaseName, 10, String.Empty)
        ' Runs before the transaction begins, so it cannot see any change made by the statements
        ' below. Its result is later concatenated into one statement's text.
        Dim settingValue = DataAccess.QueryStringWithConnectionString(CallerVerifier.GetString2(-1144649321) + databaseName + CallerVerifier.GetString2(-1144649461), connectionString, True)
        ' Compared further down against a fixed lookup to decide whether two version-dependent
        ' statements are added. RunConditionalUpgradeScripts uses the same query text for its
        ' version check.
        Dim versionValue = DataAccess.QueryStringWithConnectionString(CallerVerifier.GetString2(-1144185721) + databaseName + CallerVerifier.GetString2(-1144649016), connectionString, True)
        Dim connection As New SqlConnection(connectionString)
        Dim command As New SqlCommand
        Dim statements As New List(Of String)
        Dim index As Integer
        Dim currentStatement As String = String.Empty
        Try
            ' Open throws when it cannot connect, and the outer Catch turns that into an optional
            ' message and a String.Empty return. The state check below only covers an Open that
            ' returns without leaving the connection open.
            If connection.State = ConnectionState.Closed Then connection.Open()
            If connection.State = ConnectionState.Closed Then
                ' The database name is appended before translation, so the text passed to
                ' TranslationModule.Translate includes it. The caption is translated separately.
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) + databaseName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If
            ' Start a local transaction.
            Dim sqlTran As SqlTransaction = connection.BeginTransaction()
            ' CommandTimeout is in seconds and applies to each ExecuteNonQuery separately, so any
            ' single statement may run up to 30 minutes before SqlClient aborts it. The whole
            ' batch has no overall limit.
            command.CommandTimeout = 1800
            ' Enlist the command in the current transaction.
            command.Connection = connection

            ' SqlClient requires a command on a connection with a pending local transaction to
            ' reference that transaction; otherwise ExecuteNonQuery throws
            ' InvalidOperationException. Setting it once ties every statement in the loop to
            ' sqlTran.
            command.Transaction = sqlTran
            ' Execute the commands.
            Try
                ' Entries are appended in execution order. Each BuildLogEntry call contributes
                ' exactly one entry, and each Add...Statements call appends its own entries at the
                ' point where it is called.
                statements = New List(Of String)
                statements.Add(CallerVerifier.GetString2(-1144649044))
                statements.Add(CallerVerifier.GetString2(-1144649194))
                ' BuildLogEntry takes five strings and three flags. The fifth argument here is the
                ' lookup shared by most log entries in this module, while the flag pattern varies
                ' from entry to entry.
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144403654), CallerVerifier.GetString2(-1144441745), CallerVerifier.GetString2(-1144403686), CallerVerifier.GetString2(-1144403251), CallerVerifier.GetString2(-1144101327), True, True, True))
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144403654), CallerVerifier.GetString2(-1144255665), CallerVerifier.GetString2(-1144648855), CallerVerifier.GetString2(-1144648865), CallerVerifier.GetString2(-1144101327), True, True, True))
                statements.Add(CallerVerifier.GetString2(-1144648921))
                statements.Add(CallerVerifier.GetString2(-1144648454))
                statements.Add(CallerVerifier.GetString2(-1144648536))
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144254376), CallerVerifier.GetString2(-1144648676), CallerVerifier.GetString2(-1144230860), CallerVerifier.GetString2(-1144101327), True, False, True))
                ' Same first and second arguments as the entry above but with the flags False,
                ' False, True, so the two entries differ in both text arguments and flags.
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144254376), CallerVerifier.GetString2(-1144648199), CallerVerifier.GetString2(-1144230762), CallerVerifier.GetString2(-1144101327), False, False, True))
                statements.Add(CallerVerifier.GetString2(-1144648250))
                statements.Add(CallerVerifier.GetString2(-1144648260))
                statements.Add(CallerVerifier.GetString2(-1144648374))
                statements.Add(CallerVerifier.GetString2(-1144648447))
                statements.Add(CallerVerifier.GetString2(-1144648019))
                statements.Add(CallerVerifier.GetString2(-1144648095))
                statements.Add(CallerVerifier.GetString2(-1144648166))
                statements.Add(CallerVerifier.GetString2(-1144647718))
                statements.Add(CallerVerifier.GetString2(-1144647869))
                statements.Add(CallerVerifier.GetString2(-1144647936))
                statements.Add(CallerVerifier.GetString2(-1144647488))
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144647549), CallerVerifier.GetString2(-1144647524), CallerVerifier.GetString2(-1144647558), CallerVerifier.GetString2(-1144101327), True, True, True))
                statements.Add(CallerVerifier.GetString2(-1144647606))
                statements.Add(CallerVerifier.GetString2(-1144647671))
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144401973), CallerVerifier.GetString2(-1144397312), CallerVerifier.GetString2(-1144401967), CallerVerifier.GetString2(-1144402044), CallerVerifier.GetString2(-1144101327), True, True, True))
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144401973), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144647284), CallerVerifier.GetString2(-1144647321), CallerVerifier.GetString2(-1144101327), True, True, True))
                statements.Add(CallerVerifier.GetString2(-1144647312))
                statements.Add(CallerVerifier.GetString2(-1144647396))
                statements.Add(CallerVerifier.GetString2(-1144647002))
                statements.Add(CallerVerifier.GetString2(-1144647073))
                statements.Add(CallerVerifier.GetString2(-1144646657))
                statements.Add(CallerVerifier.GetString2(-1144646730))
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144401656), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144646403), CallerVerifier.GetString2(-1144113583), CallerVerifier.GetString2(-1144101327), True, True, True))
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144401656), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144646447), CallerVerifier.GetString2(-1144343143), CallerVerifier.GetString2(-1144101327), False, False, True))
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144401656), CallerVerifier.GetString2(-1144401648), CallerVerifier.GetString2(-1144401184), CallerVerifier.GetString2(-1144401190), CallerVerifier.GetString2(-1144101327), True, True, True))
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144401656), CallerVerifier.GetString2(-1144401648), CallerVerifier.GetString2(-1144646475), CallerVerifier.GetString2(-1144646545), CallerVerifier.GetString2(-1144101327), False, False, True))
                statements.Add(CallerVerifier.GetString2(-1144646531))
                statements.Add(CallerVerifier.GetString2(-1144646602))
                statements.Add(CallerVerifier.GetString2(-1144646199))
                statements.Add(CallerVerifier.GetString2(-1144646270))
                ' The two statements below are added only when versionValue equals this fixed
                ' lookup. Otherwise the list is two entries shorter, and the progress bar Maximum
                ' set later shrinks to match.
                If versionValue = CallerVerifier.GetString2(-1144646309) Then
                    statements.Add(CallerVerifier.GetString2(-1144646316))
                    statements.Add(CallerVerifier.GetString2(-1144646379))
                End If
                statements.Add(CallerVerifier.GetString2(-1144645946))
                statements.Add(CallerVerifier.GetString2(-1144646029))
                ' This is the only entry in the method whose text depends on data read at run
                ' time: settingValue is placed between two fixed fragments, so whatever the
                ' earlier pre-query returned appears verbatim in the SQL.
                statements.Add(CallerVerifier.GetString2(-1144645421) + settingValue + CallerVerifier.GetString2(-1144645473))
                statements.Add(CallerVerifier.GetString2(-1144645484))
                statements.Add(CallerVerifier.GetString2(-1144645150))
                ' The list is appended to in place, so whatever this call adds runs after the
                ' entry above and before the one below, inside the same transaction.
                AddLightUpdateStatements(statements)
                statements.Add(CallerVerifier.GetString2(-1144645245))
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144340747), CallerVerifier.GetString2(-1144400359), CallerVerifier.GetString2(-1144399904), CallerVerifier.GetString2(-1144399960), CallerVerifier.GetString2(-1144101327), True, False, True))
                statements.Add(CallerVerifier.GetString2(-1144645285))
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144439452), CallerVerifier.GetString2(-1144400359), CallerVerifier.GetString2(-1144400049), CallerVerifier.GetString2(-1144399960), CallerVerifier.GetString2(-1144101327), True, False, True))
                statements.Add(CallerVerifier.GetString2(-1144645346))
                statements.Add(CallerVerifier.GetString2(-1144644963))
                ' Like the other Add...Statements calls, this splices its entries into the
                ' sequence at this exact position; moving the call changes execution order.
                AddRegistryUpdateStatements(statements)
                statements.Add(CallerVerifier.GetString2(-1144645080))
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144399821), CallerVerifier.GetString2(-1144399845), CallerVerifier.GetString2(-1144399381), CallerVerifier.GetString2(-1144399410), CallerVerifier.GetString2(-1144101327), True, False, True))
                statements.Add(CallerVerifier.GetString2(-1144644629))
                statements.Add(CallerVerifier.GetString2(-1144644770))
                statements.Add(CallerVerifier.GetString2(-1144644357))
                statements.Add(CallerVerifier.GetString2(-1144644568))
                statements.Add(CallerVerifier.GetString2(-1144644111))
                statements.Add(CallerVerifier.GetString2(-1144644307))
                statements.Add(CallerVerifier.GetString2(-1144643868))
                statements.Add(CallerVerifier.GetString2(-1144643971))
                ' The entries added here come before the log entry two lines down and are covered
                ' by the same rollback if any later statement fails.
                AddSetupWithoutRegistryStatements(statements)
                statements.Add(CallerVerifier.GetString2(-1144644092))
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144255356), CallerVerifier.GetString2(-1144643646), CallerVerifier.GetString2(-1144231079), CallerVerifier.GetString2(-1144101327), True, False, True))
                statements.Add(CallerVerifier.GetString2(-1144643680))
                statements.Add(CallerVerifier.GetString2(-1144643777))
                ' This is the last list-appending call before the final six entries of the batch.
                AddMinimalSetupStatements(statements)
                statements.Add(CallerVerifier.GetString2(-1144594214))
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144254987), CallerVerifier.GetString2(-1144594298), CallerVerifier.GetString2(-1144230953), CallerVerifier.GetString2(-1144101327), True, False, True))
                statements.Add(CallerVerifier.GetString2(-1144594310))
                statements.Add(CallerVerifier.GetString2(-1144594380))
                statements.Add(CallerVerifier.GetString2(-1144593983))
                statements.Add(CallerVerifier.GetString2(-1144594125))

                ' The progress bar is configured only after the list is complete, so Maximum
                ' equals the final statement count. With Step 1, each executed statement adds one;
                ' for example, 50 statements make each step 2 percent in PercentView.
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = statements.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0


                ' Statements run strictly in list order on the single command object. The first
                ' one that throws jumps to the Catch, so the remaining statements never execute
                ' and the ones already run are rolled back.
                For index = 0 To statements.Count - 1
                    ' Saved separately so the error message can name the statement that was
                    ' executing when the exception occurred.
                    currentStatement = statements(index)
                    command.CommandText = statements(index)
                    command.ExecuteNonQuery()
                    ' Lets the window repaint and process input between statements, because this
                    ' loop runs on the calling thread and one statement can block for up to the
                    ' command timeout.
                    Application.DoEvents()
                    progressBar.PerformStep()
                    progressBar.Update()
                Next
                ' Reached only after every statement has succeeded, so this method's changes are
                ' applied all-or-nothing.
                sqlTran.Commit()
                ' Each method returns a different lookup on success, while every failure path
                ' returns String.Empty.
                Return CallerVerifier.GetString2(-1144103624)
            Catch ex As Exception
                ' Undoes every statement already executed in this transaction. If Rollback itself
                ' throws, the exception leaves this Catch, the Finally still closes the
                ' connection, and the outer Catch reports the new exception.
                sqlTran.Rollback()
                ' The splash screen is closed even when showMessages is False, so a silent failure
                ' does not leave it on screen.
                SplashScreenManager.CloseForm(False)
                If showMessages Then
                    SplashScreenManager.CloseForm(False)
                    ' Joins the statement text, the exception message and the command text with
                    ' the same separator lookup. If the exception arose while building the list,
                    ' before the loop ran, currentStatement still holds its initial String.Empty.
                    XtraMessageBox.Show(currentStatement + CallerVerifier.GetString2(-1144108132) + ex.Message.ToString() + CallerVerifier.GetString2(-1144108132) + command.CommandText)
                End If
                Return String.Empty
            Finally
                ' Runs after both Commit and Rollback, so the connection never stays open past
                ' this method once it was opened here.
                connection.Close()
            End Try
        Catch ex As Exception
            ' Handles exceptions from Open and BeginTransaction and any exception that escapes the
            ' inner Catch, such as a failed Rollback.
            If showMessages Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(ex.Message.ToString())
            End If
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Uses the same transactional pattern as RunFullUpgradeScripts but without pre-queries or
    ''' conditional entries. Its list is three fixed entries, then whatever
    ''' AddExtendedSetupStatements appends, then sixteen more, two of them log entries.
    ''' </summary>
    Public Function RunPartialUpgradeScripts(ByVal databaseName As String, ByVal showMessages As Boolean, ByVal progressBar As ProgressBarControl) As String
        ' As in the other methods, the registry read and SqlConnection construction precede the
        ' Try, so their exceptions propagate to the caller.
        Dim connectionString = DataAccess.ReadConnectionFromRegistry(databaseName, 10, String.Empty)
        Dim connection As New SqlConnection(connectionString)
        Dim command As New SqlCommand
        Dim statements As New List(Of String)
        Dim index As Integer
        Dim currentStatement As String = String.Empty
        Try
            ' If Open throws, the outer Catch reports the error, and the transaction and command
            ' setup below never run.
            If connection.State = ConnectionState.Closed Then connection.Open()
            If connection.State = ConnectionState.Closed Then
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) + databaseName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If
            ' Start a local transaction.
            Dim sqlTran As SqlTransaction = connection.BeginTransaction()
            command.CommandTimeout = 1800
            ' Enlist the command in the current transaction.
            command.Connection = connection

            ' Binding the command to sqlTran here covers every ExecuteNonQuery in the loop,
            ' because the same command object is reused for each statement.
            command.Transaction = sqlTran
            ' Execute the commands.
            Try
                statements = New List(Of String)
                statements.Add(CallerVerifier.GetString2(-1144593845))
                statements.Add(CallerVerifier.GetString2(-1144593905))

                statements.Add(CallerVerifier.GetString2(-1144413748))

                ' The entries appended here run after the first three fixed entries and before the
                ' sixteen that follow, all in one transaction.
                AddExtendedSetupStatements(statements)
                statements.Add(CallerVerifier.GetString2(-1144593588))
                statements.Add(CallerVerifier.GetString2(-1144413917))
                statements.Add(CallerVerifier.GetString2(-1144413472))
                statements.Add(CallerVerifier.GetString2(-1144593664))
                statements.Add(CallerVerifier.GetString2(-1144593162))
                ' These two log entries share their first argument and the flags True, False,
                ' True; they differ in the second, third and fourth arguments.
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144447387), CallerVerifier.GetString2(-1144254737), CallerVerifier.GetString2(-1144413238), CallerVerifier.GetString2(-1144127086), CallerVerifier.GetString2(-1144101327), True, False, True))
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144447387), CallerVerifier.GetString2(-1144254495), CallerVerifier.GetString2(-1144413272), CallerVerifier.GetString2(-1144345480), CallerVerifier.GetString2(-1144101327), True, False, True))
                statements.Add(CallerVerifier.GetString2(-1144593338))
                statements.Add(CallerVerifier.GetString2(-1144593390))
                statements.Add(CallerVerifier.GetString2(-1144413418))
                statements.Add(CallerVerifier.GetString2(-1144413050))
                statements.Add(CallerVerifier.GetString2(-1144592931))
                statements.Add(CallerVerifier.GetString2(-1144593015))
                statements.Add(CallerVerifier.GetString2(-1144593088))
                statements.Add(CallerVerifier.GetString2(-1144593127))
                statements.Add(CallerVerifier.GetString2(-1144412847))

                ' Maximum is the list length, which depends only on how many entries
                ' AddExtendedSetupStatements appended, since the other nineteen entries are fixed.
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = statements.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0


                ' A failure at any index skips the rest of the list and sends control to the
                ' rollback below.
                For index = 0 To statements.Count - 1
                    currentStatement = statements(index)
                    command.CommandText = statements(index)
                    command.ExecuteNonQuery()
                    Application.DoEvents()
                    progressBar.PerformStep()
                    progressBar.Update()
                Next
                ' Committed only after the whole list has succeeded; a partial run is never kept.
                sqlTran.Commit()
                ' This success string comes from a different lookup than the other methods'
                ' success strings.
                Return CallerVerifier.GetString2(-1144116830)
            Catch ex As Exception
                ' Every statement executed so far in this call is rolled back before the splash
                ' screen is closed.
                sqlTran.Rollback()
                SplashScreenManager.CloseForm(False)
                If showMessages Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(currentStatement + CallerVerifier.GetString2(-1144108132) + ex.Message.ToString() + CallerVerifier.GetString2(-1144108132) + command.CommandText)
                End If
                Return String.Empty
            Finally
                ' Closes the connection after Commit or Rollback, before the outer Catch can run.
                connection.Close()
            End Try
        Catch ex As Exception
            ' Reached when opening the connection or starting the transaction fails, or when the
            ' inner Catch itself throws.
            If showMessages Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(ex.Message.ToString())
            End If
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Builds a list whose length depends on the version check shared with RunFullUpgradeScripts.
    ''' It has 14 entries when versionValue differs from the fixed lookup and 22 when it matches,
    ''' because five statements and three log entries are inserted after the first entry.
    ''' </summary>
    Public Function RunConditionalUpgradeScripts(ByVal databaseName As String, ByVal showMessages As Boolean, ByVal progressBar As ProgressBarControl) As String
        Dim connectionString = DataAccess.ReadConnectionFromRegistry(databaseName, 10, String.Empty)
        ' Uses the same query text as the version pre-query in RunFullUpgradeScripts and likewise
        ' runs before the transaction, outside the Try.
        Dim versionValue = DataAccess.QueryStringWithConnectionString(CallerVerifier.GetString2(-1144185721) + databaseName + CallerVerifier.GetString2(-1144649016), connectionString, True)
        Dim connection As New SqlConnection(connectionString)
        Dim command As New SqlCommand
        Dim statements As New List(Of String)
        Dim index As Integer
        Dim currentStatement As String = String.Empty
        Try
            If connection.State = ConnectionState.Closed Then connection.Open()
            If connection.State = ConnectionState.Closed Then
                ' Shown only when showMessages is True; in every case the method returns
                ' String.Empty without starting a transaction.
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) + databaseName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If
            ' Start a local transaction.
            Dim sqlTran As SqlTransaction = connection.BeginTransaction()
            command.CommandTimeout = 1800
            ' Enlist the command in the current transaction.
            command.Connection = connection

            command.Transaction = sqlTran
            ' Execute the commands.
            Try
                statements = New List(Of String)
                ' This single entry always runs first, whether or not the version-dependent block
                ' below is included.
                statements.Add(CallerVerifier.GetString2(-1144592681))
                ' Example: when versionValue matches, entries two through nine come from this
                ' block and the thirteen entries below shift to positions ten through twenty-two.
                If versionValue = CallerVerifier.GetString2(-1144646309) Then
                    statements.Add(CallerVerifier.GetString2(-1144592824))
                    statements.Add(CallerVerifier.GetString2(-1144592504))
                    statements.Add(CallerVerifier.GetString2(-1144592595))
                    statements.Add(CallerVerifier.GetString2(-1144592159))
                    statements.Add(CallerVerifier.GetString2(-1144592197))

                    ' The first two log entries in this block pass a different fifth argument from
                    ' the one used by most log entries in the module, and the third uses the
                    ' common one.
                    statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144592281), CallerVerifier.GetString2(-1144592265), CallerVerifier.GetString2(-1144592295), CallerVerifier.GetString2(-1144592373), CallerVerifier.GetString2(-1144124964), True, False, True))
                    statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144592281), CallerVerifier.GetString2(-1144592358), CallerVerifier.GetString2(-1144591893), CallerVerifier.GetString2(-1144246894), CallerVerifier.GetString2(-1144124964), True, False, True))
                    statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144592281), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144591927), CallerVerifier.GetString2(-1144456678), CallerVerifier.GetString2(-1144101327), True, False, True))
                End If
                ' These thirteen entries run in every case, after the version-dependent block when
                ' it is present.
                statements.Add(CallerVerifier.GetString2(-1144591956))
                statements.Add(CallerVerifier.GetString2(-1144592099))
                statements.Add(CallerVerifier.GetString2(-1144591664))
                statements.Add(CallerVerifier.GetString2(-1144591724))
                statements.Add(CallerVerifier.GetString2(-1144591829))
                statements.Add(CallerVerifier.GetString2(-1144591384))
                statements.Add(CallerVerifier.GetString2(-1144591448))
                statements.Add(CallerVerifier.GetString2(-1144591512))
                statements.Add(CallerVerifier.GetString2(-1144591575))
                statements.Add(CallerVerifier.GetString2(-1144591132))
                statements.Add(CallerVerifier.GetString2(-1144591169))
                statements.Add(CallerVerifier.GetString2(-1144591235))
                statements.Add(CallerVerifier.GetString2(-1144411845))

                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                ' Example: with the version match Maximum is 22, so each step is about 4.5
                ' percent; without it Maximum is 14, so each step is about 7.1 percent.
                progressBar.Properties.Maximum = statements.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0


                ' The loop is identical to the other methods', so a failure at any position rolls
                ' back everything executed before it, including the version-dependent entries.
                For index = 0 To statements.Count - 1
                    currentStatement = statements(index)
                    command.CommandText = statements(index)
                    command.ExecuteNonQuery()
                    Application.DoEvents()
                    progressBar.PerformStep()
                    progressBar.Update()
                Next
                sqlTran.Commit()
                ' This is the success return, reached only after Commit.
                Return CallerVerifier.GetString2(-1144472025)
            Catch ex As Exception
                ' The rollback also undoes any version-dependent statements that had already run.
                sqlTran.Rollback()
                SplashScreenManager.CloseForm(False)
                If showMessages Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(currentStatement + CallerVerifier.GetString2(-1144108132) + ex.Message.ToString() + CallerVerifier.GetString2(-1144108132) + command.CommandText)
                End If
                Return String.Empty
            Finally
                connection.Close()
            End Try
        Catch ex As Exception
            If showMessages Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(ex.Message.ToString())
            End If
            Return String.Empty
        End Try
    End Function


    ''' <summary>
    ''' Runs two batches on one connection. The fixed first batch is all-or-nothing and is committed
    ''' before the second batch starts; the second batch comes from AddMainBatchStatements, and a
    ''' failure in any one of its statements is ignored. After the first Commit, only an exception
    ''' from the progress-bar or message-loop calls can lead to String.Empty.
    ''' </summary>
    Public Function RunUpgradeScriptsWithRetry(ByVal databaseName As String, ByVal showMessages As Boolean, ByVal progressBar As ProgressBarControl) As String
        Dim connectionString = DataAccess.ReadConnectionFromRegistry(databaseName, 10, String.Empty)
        DataAccess.QueryStringWithConnectionString(CallerVerifier.GetString2(-1144185721) + databaseName + CallerVerifier.GetString2(-1144649016), connectionString, True)


        Dim connection As New SqlConnection(connectionString)
        Dim command As New SqlCommand
        Dim statements As New List(Of String)
        ' index drives the first loop and auxIndex the second, so the two batches never share a
        ' loop counter.
        Dim index, auxIndex As Integer
        Dim currentStatement As String = String.Empty
        Try
            If connection.State = ConnectionState.Closed Then connection.Open()
            If connection.State = ConnectionState.Closed Then
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) + databaseName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If
            ' Start a local transaction.
            Dim sqlTran As SqlTransaction = connection.BeginTransaction()
            command.CommandTimeout = 1800
            ' Enlist the command in the current transaction.
            command.Connection = connection

            command.Transaction = sqlTran
            ' Execute the commands.
            Try
                statements = New List(Of String)
                ' First-batch entries are executed one by one in the order they are added, up to
                ' the first Commit.
                statements.Add(CallerVerifier.GetString2(-1144411397))
                statements.Add(CallerVerifier.GetString2(-1144591305))
                statements.Add(CallerVerifier.GetString2(-1144411280))
                statements.Add(CallerVerifier.GetString2(-1144590987))
                statements.Add(CallerVerifier.GetString2(-1144591054))
                statements.Add(CallerVerifier.GetString2(-1144590605))
                statements.Add(CallerVerifier.GetString2(-1144411057))
                statements.Add(CallerVerifier.GetString2(-1144590701))
                statements.Add(CallerVerifier.GetString2(-1144590768))
                statements.Add(CallerVerifier.GetString2(-1144590844))
                statements.Add(CallerVerifier.GetString2(-1144590374))
                statements.Add(CallerVerifier.GetString2(-1144590449))
                statements.Add(CallerVerifier.GetString2(-1144590527))
                statements.Add(CallerVerifier.GetString2(-1144590582))
                statements.Add(CallerVerifier.GetString2(-1144590089))
                statements.Add(CallerVerifier.GetString2(-1144590210))
                statements.Add(CallerVerifier.GetString2(-1144410209))
                ' This log entry and the one after the next two statements share their first
                ' argument and the flags True, False, True.
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144410311), CallerVerifier.GetString2(-1144410355), CallerVerifier.GetString2(-1144409877), CallerVerifier.GetString2(-1144226630), CallerVerifier.GetString2(-1144101327), True, False, True))
                statements.Add(CallerVerifier.GetString2(-1144589856))
                statements.Add(CallerVerifier.GetString2(-1144410012))

                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144410311), CallerVerifier.GetString2(-1144410106), CallerVerifier.GetString2(-1144409620), CallerVerifier.GetString2(-1144397593), CallerVerifier.GetString2(-1144101327), True, False, True))

                statements.Add(CallerVerifier.GetString2(-1144589974))
                statements.Add(CallerVerifier.GetString2(-1144409781))
                statements.Add(CallerVerifier.GetString2(-1144589589))
                statements.Add(CallerVerifier.GetString2(-1144409462))
                statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144447410), CallerVerifier.GetString2(-1144409514), CallerVerifier.GetString2(-1144409589), CallerVerifier.GetString2(-1144409115), CallerVerifier.GetString2(-1144101327), True, False, True))

                ' The entries added here still belong to the first, all-or-nothing batch and run
                ' before its final fixed entry.
                AddCleanupStatements(statements)
                statements.Add(CallerVerifier.GetString2(-1144409097))


                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                ' The bar is scaled to the first batch only; it is reset and rescaled before the
                ' second batch runs.
                progressBar.Properties.Maximum = statements.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
                For index = 0 To statements.Count - 1
                    currentStatement = statements(index)
                    command.CommandText = statements(index)
                    ' Unlike in the second loop, an exception here aborts the batch and triggers
                    ' the rollback.
                    command.ExecuteNonQuery()
                    Application.DoEvents()
                    progressBar.PerformStep()
                    progressBar.Update()
                Next
                ' The first batch's changes are committed here, before any second-batch statement
                ' runs, so nothing that happens later in this method can roll them back.
                sqlTran.Commit()

                ' The list object is reused for the second batch. Clearing it first keeps the
                ' first batch's statements from running again.
                statements.Clear()


                ' The second batch comes entirely from this call, so its length and contents are
                ' whatever AddMainBatchStatements appends.
                AddMainBatchStatements(statements)

                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                ' The bar returns to zero and is rescaled to the second batch's count, so the user
                ' sees two separate passes rather than one combined total.
                progressBar.Properties.Maximum = statements.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0


                ' Each statement runs inside its own Try with an empty Catch, so a failing
                ' statement is skipped and the loop continues. The progress bar still advances for
                ' the skipped statement.
                For auxIndex = 0 To statements.Count - 1
                    ' currentStatement is updated here too, but because second-batch errors are
                    ' caught inside the loop, it is only reported if a later UI call throws.
                    currentStatement = statements(auxIndex)
                    command.CommandText = statements(auxIndex)
                    Try
                        command.ExecuteNonQuery()
                    Catch

                    End Try

                    Application.DoEvents()
                    progressBar.PerformStep()
                    progressBar.Update()
                Next

                ' Any exception from this Commit is discarded, so control reaches the success
                ' return whatever its outcome.
                Try
                    sqlTran.Commit()
                Catch

                End Try

                ' This success string is returned even if some second-batch statements failed,
                ' because those failures were swallowed in the loop.
                Return CallerVerifier.GetString2(-1144472003)
            Catch ex As Exception
                ' This rollback is reached only by an exception from the first batch or from the
                ' UI calls outside the inner Try blocks.
                sqlTran.Rollback()
                SplashScreenManager.CloseForm(False)
                If showMessages Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(currentStatement + CallerVerifier.GetString2(-1144108132) + ex.Message.ToString() + CallerVerifier.GetString2(-1144108132) + command.CommandText)
                End If
                Return String.Empty
            Finally
                connection.Close()
            End Try
        Catch ex As Exception
            If showMessages Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(ex.Message.ToString())
            End If
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Runs two batches like RunUpgradeScriptsWithRetry, with includeOptional controlling the
    ''' middle of the first batch: 13 entries without it and 20 with it. The first entry's text is
    ''' also written to DataAccess.ControlTypeName once the transaction has started.
    ''' </summary>
    Public Function RunScriptsWithOptionalSection(ByVal databaseName As String, ByVal showMessages As Boolean, ByVal progressBar As ProgressBarControl, ByVal includeOptional As Boolean) As String
        Dim connectionString = DataAccess.ReadConnectionFromRegistry(databaseName, 10, String.Empty)
        ' The result of this query is not assigned, but the query still runs before the
        ' transaction, and any exception from it propagates to the caller.
        DataAccess.QueryStringWithConnectionString(CallerVerifier.GetString2(-1144185721) + databaseName + CallerVerifier.GetString2(-1144649016), connectionString, True)
        Dim connection As New SqlConnection(connectionString)
        Dim command As New SqlCommand
        Dim statements As New List(Of String)
        Dim index, auxIndex As Integer
        Dim currentStatement As String = String.Empty
        Try
            If connection.State = ConnectionState.Closed Then connection.Open()
            If connection.State = ConnectionState.Closed Then
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) + databaseName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If
            ' Start a local transaction.
            Dim sqlTran As SqlTransaction = connection.BeginTransaction()
            command.CommandTimeout = 1800
            ' Enlist the command in the current transaction.
            command.Connection = connection

            command.Transaction = sqlTran
            ' Execute the commands.
            Try
                statements = New List(Of String)
                ' Assigned before any statement executes and never reset in this method, so other
                ' code reading DataAccess.ControlTypeName sees this text after the call, whether
                ' the batch commits or rolls back.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144589655)
                ' The shared value is queued as the first statement, so the stored text is the
                ' same text that runs first.
                statements.Add(DataAccess.ControlTypeName)
                statements.Add(CallerVerifier.GetString2(-1144589524))
                statements.Add(CallerVerifier.GetString2(-1144408916))
                statements.Add(CallerVerifier.GetString2(-1144589153))
                statements.Add(CallerVerifier.GetString2(-1144589264))
                statements.Add(CallerVerifier.GetString2(-1144408725))
                statements.Add(CallerVerifier.GetString2(-1144588858))
                statements.Add(CallerVerifier.GetString2(-1144408809))
                ' When includeOptional is True, six fixed statements and one log entry are
                ' inserted between the eighth and ninth entries; when it is False, the batch runs
                ' straight from the eighth to the final five.
                If includeOptional Then
                    statements.Add(CallerVerifier.GetString2(-1144588898))
                    statements.Add(CallerVerifier.GetString2(-1144588966))
                    statements.Add(CallerVerifier.GetString2(-1144589027))
                    statements.Add(CallerVerifier.GetString2(-1144588646))
                    statements.Add(CallerVerifier.GetString2(-1144588762))
                    statements.Add(CallerVerifier.GetString2(-1144588384))
                    statements.Add(BuildLogEntry(CallerVerifier.GetString2(-1144588418), CallerVerifier.GetString2(-1144588469), CallerVerifier.GetString2(-1144588451), CallerVerifier.GetString2(-1144390772), CallerVerifier.GetString2(-1144101327), True, False, True))
                End If
                statements.Add(CallerVerifier.GetString2(-1144588495))
                statements.Add(CallerVerifier.GetString2(-1144588229))
                statements.Add(CallerVerifier.GetString2(-1144587878))
                statements.Add(CallerVerifier.GetString2(-1144588012))
                statements.Add(CallerVerifier.GetString2(-1144408354))

                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                ' Example: 20 entries with includeOptional give 5 percent per step, and 13 without
                ' it give about 7.7 percent.
                progressBar.Properties.Maximum = statements.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
                For index = 0 To statements.Count - 1
                    currentStatement = statements(index)
                    command.CommandText = statements(index)
                    ' A failure here, in the first batch, rolls back all of its statements,
                    ' including the optional section if it was added.
                    command.ExecuteNonQuery()
                    Application.DoEvents()
                    progressBar.PerformStep()
                    progressBar.Update()
                Next
                ' Commits the first batch before the auxiliary statements are built, so its
                ' changes survive even if every later statement fails.
                sqlTran.Commit()

                ' Emptied so the first batch's entries are not run again in the second loop.
                statements.Clear()


                ' The second batch consists solely of what AddAuxBatchStatements appends to the
                ' emptied list.
                AddAuxBatchStatements(statements)

                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = statements.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
                ' Errors from individual second-batch statements are swallowed, so the loop always
                ' visits every entry and the bar always reaches Maximum.
                For auxIndex = 0 To statements.Count - 1
                    currentStatement = statements(auxIndex)
                    command.CommandText = statements(auxIndex)
                    Try
                        command.ExecuteNonQuery()
                    Catch

                    End Try
                    Application.DoEvents()
                    progressBar.PerformStep()
                    progressBar.Update()
                Next

                ' Exceptions from this Commit are discarded, so the method proceeds to the success
                ' return.
                Try
                    sqlTran.Commit()
                Catch

                End Try


                ' This success string is returned regardless of how many second-batch statements
                ' failed.
                Return CallerVerifier.GetString2(-1144472053)
            Catch ex As Exception
                ' Reached only by an exception from the first batch or from the UI calls outside
                ' the inner Try blocks, followed by the same optional message as the other
                ' methods.
                sqlTran.Rollback()
                SplashScreenManager.CloseForm(False)
                If showMessages Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(currentStatement + CallerVerifier.GetString2(-1144108132) + ex.Message.ToString() + CallerVerifier.GetString2(-1144108132) + command.CommandText)
                End If
                Return String.Empty
            Finally
                connection.Close()
            End Try
        Catch ex As Exception
            ' Covers a failed Open or BeginTransaction and any exception escaping the inner Catch.
            ' DataAccess.ControlTypeName keeps its earlier value if the failure came before the
            ' assignment.
            If showMessages Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(ex.Message.ToString())
            End If
            Return String.Empty
        End Try
    End Function

End Module
