' Runs fixed sequences of SQL statements against the database named by the caller. Each sequence
' runs inside one transaction, so it either commits whole or rolls back whole, and each statement
' advances a DevExpress progress bar by one step. The three Execute methods that build their own
' lists share one flow with ExecuteSqlBatchFromList, which fills its list through
' AddCleanupStatements: read the connection string, open, begin the transaction, bind the command
' to it, run the list in order, then commit or roll back and close. Statement text comes from
' CallerVerifier.GetString2 or from BuildLogEntry, and fixed dialog texts pass through
' TranslationModule.Translate. InvokeComTask separately creates COM objects by CLSID and links
' them into a session before closing the application object.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Partial Module DatabaseScripts

    ''' <summary>
    ''' Runs an 80-statement batch built inline in one transaction. Each path, success or failure,
    ''' returns String.Empty, so the outcome reaches the user only through the dialogs shown when
    ''' showMessage is True.
    ''' </summary>
    Public Function ExecuteSqlBatch(ByVal databaseName As String, ByVal showMessage As Boolean, ByVal progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        ' The connection is built from whatever ReadConnectionFromRegistry returns for
        ' databaseName, 10 and String.Empty. Because the SqlConnection is constructed before the
        ' Try, a malformed connection string raises from the constructor straight to the caller.
        Dim connectionString As String = DataAccess.ReadConnectionFromRegistry(databaseName, 10, String.Empty)
        Dim connection As New SqlConnection(connectionString)
        Dim command As New SqlCommand
        Dim i As Integer
        Dim transaction As SqlTransaction

        Try
            ' A failing Open throws, and the outer Catch reports it. The Closed check below covers
            ' the remaining case by showing an optional error dialog that names databaseName and
            ' returning String.Empty.
            If connection.State = ConnectionState.Closed Then connection.Open()
            If connection.State = ConnectionState.Closed Then
                If showMessage = True Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) + databaseName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Return String.Empty
            End If

            ' The transaction is begun only once the connection is known to be open, and every
            ' statement executed below joins it.
            transaction = connection.BeginTransaction
            command.Connection = connection
            ' SqlClient requires a command on a connection with a pending local transaction to
            ' carry that transaction. Without this assignment, ExecuteNonQuery throws
            ' InvalidOperationException.
            command.Transaction = transaction

            ' Statements run exactly in insertion order. BuildLogEntry results are passed through
            ' CStr because the list holds String values used directly as command text.
            Dim str_list As New List(Of String)

            str_list.Add(CallerVerifier.GetString2(-1144740256))
            str_list.Add(CallerVerifier.GetString2(-1144740316))
            str_list.Add(CallerVerifier.GetString2(-1144739866))
            str_list.Add(CallerVerifier.GetString2(-1144740013))
            str_list.Add(CallerVerifier.GetString2(-1144739602))
            str_list.Add(CallerVerifier.GetString2(-1144739682))
            str_list.Add(CallerVerifier.GetString2(-1144739432))
            str_list.Add(CallerVerifier.GetString2(-1144739491))
            ' BuildLogEntry takes five strings and three Boolean flags, and its converted result
            ' becomes one statement of the batch. The flag pattern differs between entries, for
            ' example True, True, True here and False, False, True further down.
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144285098), CallerVerifier.GetString2(-1144284923), CallerVerifier.GetString2(-1144739081), CallerVerifier.GetString2(-1144287151), CallerVerifier.GetString2(-1144124964), True, True, True)))
            str_list.Add(CallerVerifier.GetString2(-1144739157))
            str_list.Add(CallerVerifier.GetString2(-1144739302))
            str_list.Add(CallerVerifier.GetString2(-1144738903))
            str_list.Add(CallerVerifier.GetString2(-1144738979))
            str_list.Add(CallerVerifier.GetString2(-1144738654))
            str_list.Add(CallerVerifier.GetString2(-1144738699))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144738307), CallerVerifier.GetString2(-1144284583), CallerVerifier.GetString2(-1144738356), CallerVerifier.GetString2(-1144738396), CallerVerifier.GetString2(-1144124964), True, True, True)))
            str_list.Add(CallerVerifier.GetString2(-1144738378))
            str_list.Add(CallerVerifier.GetString2(-1144738528))
            str_list.Add(CallerVerifier.GetString2(-1144738055))
            str_list.Add(CallerVerifier.GetString2(-1144738153))
            str_list.Add(CallerVerifier.GetString2(-1144738275))
            str_list.Add(CallerVerifier.GetString2(-1144737858))
            str_list.Add(CallerVerifier.GetString2(-1144737988))
            str_list.Add(CallerVerifier.GetString2(-1144737437))
            str_list.Add(CallerVerifier.GetString2(-1144737481))
            str_list.Add(CallerVerifier.GetString2(-1144737057))
            str_list.Add(CallerVerifier.GetString2(-1144737213))
            str_list.Add(CallerVerifier.GetString2(-1144736821))
            str_list.Add(CallerVerifier.GetString2(-1144736735))
            str_list.Add(CallerVerifier.GetString2(-1144736279))
            str_list.Add(CallerVerifier.GetString2(-1144736291))
            str_list.Add(CallerVerifier.GetString2(-1144736363))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144640806), CallerVerifier.GetString2(-1144735559), CallerVerifier.GetString2(-1144735599), CallerVerifier.GetString2(-1144101327), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144640806), CallerVerifier.GetString2(-1144285098), CallerVerifier.GetString2(-1144735643), CallerVerifier.GetString2(-1144287531), CallerVerifier.GetString2(-1144124964), True, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144640806), CallerVerifier.GetString2(-1144735673), CallerVerifier.GetString2(-1144735702), CallerVerifier.GetString2(-1144287029), CallerVerifier.GetString2(-1144101327), True, False, True)))
            str_list.Add(CallerVerifier.GetString2(-1144735740))
            str_list.Add(CallerVerifier.GetString2(-1144735279))
            str_list.Add(CallerVerifier.GetString2(-1144735329))
            str_list.Add(CallerVerifier.GetString2(-1144735405))
            str_list.Add(CallerVerifier.GetString2(-1144735465))
            str_list.Add(CallerVerifier.GetString2(-1144735024))
            str_list.Add(CallerVerifier.GetString2(-1144735122))
            str_list.Add(CallerVerifier.GetString2(-1144735208))
            str_list.Add(CallerVerifier.GetString2(-1144734836))
            str_list.Add(CallerVerifier.GetString2(-1144734922))
            str_list.Add(CallerVerifier.GetString2(-1144734534))
            str_list.Add(CallerVerifier.GetString2(-1144734667))
            str_list.Add(CallerVerifier.GetString2(-1144734368))
            str_list.Add(CallerVerifier.GetString2(-1144733993))
            str_list.Add(CallerVerifier.GetString2(-1144734178))
            ' The twelve entries starting here share the first argument and the flags False,
            ' False, True. The group that follows keeps that first argument but varies the flags.
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144733863), CallerVerifier.GetString2(-1144733943), CallerVerifier.GetString2(-1144101327), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144733921), CallerVerifier.GetString2(-1144749875), CallerVerifier.GetString2(-1144101327), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144749871), CallerVerifier.GetString2(-1144749946), CallerVerifier.GetString2(-1144101327), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144749975), CallerVerifier.GetString2(-1144749988), CallerVerifier.GetString2(-1144101327), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144750043), CallerVerifier.GetString2(-1144749585), CallerVerifier.GetString2(-1144101327), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144749577), CallerVerifier.GetString2(-1144749646), CallerVerifier.GetString2(-1144101327), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144749677), CallerVerifier.GetString2(-1144749731), CallerVerifier.GetString2(-1144101327), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144397312), CallerVerifier.GetString2(-1144749763), CallerVerifier.GetString2(-1144749336), CallerVerifier.GetString2(-1144101327), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144397312), CallerVerifier.GetString2(-1144749325), CallerVerifier.GetString2(-1144749396), CallerVerifier.GetString2(-1144101327), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144397312), CallerVerifier.GetString2(-1144749387), CallerVerifier.GetString2(-1144749465), CallerVerifier.GetString2(-1144101327), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144397312), CallerVerifier.GetString2(-1144749495), CallerVerifier.GetString2(-1144749505), CallerVerifier.GetString2(-1144101327), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144397312), CallerVerifier.GetString2(-1144749563), CallerVerifier.GetString2(-1144749068), CallerVerifier.GetString2(-1144101327), False, False, True)))

            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144285098), CallerVerifier.GetString2(-1144749101), CallerVerifier.GetString2(-1144287531), CallerVerifier.GetString2(-1144124964), True, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144284923), CallerVerifier.GetString2(-1144749124), CallerVerifier.GetString2(-1144287151), CallerVerifier.GetString2(-1144124964), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144284583), CallerVerifier.GetString2(-1144749168), CallerVerifier.GetString2(-1144287133), CallerVerifier.GetString2(-1144124964), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144284583), CallerVerifier.GetString2(-1144749233), CallerVerifier.GetString2(-1144287048), CallerVerifier.GetString2(-1144124964), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144738307), CallerVerifier.GetString2(-1144749275), CallerVerifier.GetString2(-1144749283), CallerVerifier.GetString2(-1144124964), True, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144592265), CallerVerifier.GetString2(-1144748820), CallerVerifier.GetString2(-1144748834), CallerVerifier.GetString2(-1144124964), True, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144592358), CallerVerifier.GetString2(-1144748884), CallerVerifier.GetString2(-1144748926), CallerVerifier.GetString2(-1144124964), True, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144592265), CallerVerifier.GetString2(-1144748899), CallerVerifier.GetString2(-1144748977), CallerVerifier.GetString2(-1144124964), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144592358), CallerVerifier.GetString2(-1144748963), CallerVerifier.GetString2(-1144749005), CallerVerifier.GetString2(-1144124964), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144592265), CallerVerifier.GetString2(-1144749042), CallerVerifier.GetString2(-1144748552), CallerVerifier.GetString2(-1144124964), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144592358), CallerVerifier.GetString2(-1144748594), CallerVerifier.GetString2(-1144748628), CallerVerifier.GetString2(-1144124964), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144592265), CallerVerifier.GetString2(-1144748609), CallerVerifier.GetString2(-1144748695), CallerVerifier.GetString2(-1144124964), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144592358), CallerVerifier.GetString2(-1144748673), CallerVerifier.GetString2(-1144748707), CallerVerifier.GetString2(-1144124964), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144748760), CallerVerifier.GetString2(-1144748797), CallerVerifier.GetString2(-1144101327), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144748782), CallerVerifier.GetString2(-1144748299), CallerVerifier.GetString2(-1144101327), False, False, True)))
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144748348), CallerVerifier.GetString2(-1144748359), CallerVerifier.GetString2(-1144101327), False, False, True)))
            str_list.Add(CallerVerifier.GetString2(-1144748406))
            ' The final statement is a BuildLogEntry result with all three flags True. It runs
            ' only after all 79 entries before it have succeeded.
            str_list.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144748128), CallerVerifier.GetString2(-1144646309), CallerVerifier.GetString2(-1144748150), CallerVerifier.GetString2(-1144748191), CallerVerifier.GetString2(-1144101327), True, True, True)))

            ' Maximum is the statement count and Step is 1, so the bar is full exactly when the
            ' loop finishes. With the 80 statements above, it shows 50 percent after the 40th
            ' statement succeeds.
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = str_list.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0
            Try
                ' Each statement runs as its own command within the shared transaction. The loop
                ' stops at the first exception, which leaves CommandText holding the failing
                ' statement for the Catch below.
                For i = 0 To str_list.Count - 1
                    command.CommandText = str_list(i)
                    command.ExecuteNonQuery()
                    ' The whole batch runs on the calling thread. DoEvents lets the form repaint
                    ' and process pending user events between statements while the transaction is
                    ' still open.
                    Application.DoEvents()
                    progressBar.PerformStep()
                    progressBar.Update()
                Next

                ' Commit is reached only after every statement has succeeded. A failure anywhere
                ' in the loop skips it and goes to the rollback.
                transaction.Commit()
                If showMessage = True Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return String.Empty
            Catch ex As Exception
                ' Rollback undoes every statement already executed in this batch, so none of the
                ' batch's changes persist.
                transaction.Rollback()
                ' Any open splash form is closed on failure, whether or not showMessage is set.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                ' The dialog shows the exception text, then a separator taken from GetString2,
                ' then the statement that failed.
                If showMessage = True Then DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString & CallerVerifier.GetString2(-1144108132) & command.CommandText)
                Return String.Empty
            Finally
                ' Closing in Finally releases the connection on both the commit and rollback
                ' paths. The Return values above are still delivered after it runs.
                connection.Close()
            End Try
        Catch ex As Exception
            ' This is reached when a step before the inner Try throws, such as Open. Like every
            ' other path, it returns String.Empty.
            If showMessage = True Then DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Uses the same transaction, progress and error handling as ExecuteSqlBatch. The statements,
    ''' however, come from AddCleanupStatements, which is handed the new list before the bar is
    ''' sized from its Count.
    ''' </summary>
    Public Function ExecuteSqlBatchFromList(ByVal databaseName As String, ByVal showMessage As Boolean, ByVal progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim connectionString As String = DataAccess.ReadConnectionFromRegistry(databaseName, 10, String.Empty)
        Dim connection As New SqlConnection(connectionString)
        Dim command As New SqlCommand
        Dim str_ As List(Of String)

        Dim i As Integer
        Dim transaction As SqlTransaction

        Try
            If connection.State = ConnectionState.Closed Then connection.Open()
            If connection.State = ConnectionState.Closed Then
                If showMessage = True Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) + databaseName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Return String.Empty
            End If

            transaction = connection.BeginTransaction
            command.Connection = connection
            command.Transaction = transaction

            str_ = New List(Of String)
            ' The list passed here is the one the loop executes, so whatever it holds after this
            ' call defines both the batch and the progress range.
            AddCleanupStatements(str_)

            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            ' If AddCleanupStatements leaves the list empty, Maximum is 0 and the loop body never
            ' runs. An empty transaction is then committed, followed by the success dialog.
            progressBar.Properties.Maximum = str_.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            Try

                For i = 0 To str_.Count - 1
                    command.CommandText = str_(i)
                    command.ExecuteNonQuery()
                    Application.DoEvents()
                    progressBar.PerformStep()
                    progressBar.Update()
                Next

                ' Commit follows the last successful statement. On failure, the Catch rolls back
                ' every statement this list has run so far.
                transaction.Commit()
                If showMessage = True Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return String.Empty
            Catch ex As Exception
                transaction.Rollback()
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                If showMessage = True Then DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString & CallerVerifier.GetString2(-1144108132) & command.CommandText)
                Return String.Empty
            Finally
                connection.Close()
            End Try
        Catch ex As Exception
            If showMessage = True Then DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Runs two fixed statements in one transaction with an 1800-second command timeout and keeps
    ''' the current statement in fail for the error dialog. Unlike ExecuteSqlBatch, it also closes
    ''' the splash form before its success dialog. Each path returns String.Empty.
    ''' </summary>
    Public Function ExecuteSqlScripts(ByVal databaseName As String, ByVal showMessage As Boolean, ByVal progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim connectionString As String = DataAccess.ReadConnectionFromRegistry(databaseName, 10, String.Empty)
        Dim connection As New SqlConnection(connectionString)
        Dim command As New SqlCommand
        Dim str_ As List(Of String)
        Dim i As Integer
        Dim transaction As SqlTransaction
        ' fail is assigned before each execution, so after a failure it equals the statement that
        ' threw.
        Dim fail As String = String.Empty

        Try
            If connection.State = ConnectionState.Closed Then connection.Open()
            If connection.State = ConnectionState.Closed Then
                If showMessage = True Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) + databaseName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Return String.Empty
            End If

            transaction = connection.BeginTransaction
            ' CommandTimeout is measured in seconds. A value of 1800 gives each ExecuteNonQuery
            ' call up to 30 minutes instead of the SqlCommand default of 30 seconds; the limit
            ' applies per statement, not to the whole batch.
            command.CommandTimeout = 1800
            command.Connection = connection
            command.Transaction = transaction

            str_ = New List(Of String)
            ' These same two statements also appear near the end of ExecuteSqlMigration, just
            ' before its final entry.
            str_.Add(CallerVerifier.GetString2(-1144748164))
            str_.Add(CallerVerifier.GetString2(-1144748278))

            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = str_.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            Try

                For i = 0 To str_.Count - 1
                    ' fail is set before CommandText and execution, so the error dialog can name
                    ' the statement even though CommandText holds the same text.
                    fail = str_(i)
                    command.CommandText = str_(i)
                    command.ExecuteNonQuery()
                    Application.DoEvents()
                    progressBar.PerformStep()
                    progressBar.Update()
                Next

                transaction.Commit()
                If showMessage = True Then
                    ' On success, the splash form is closed before the dialog only when
                    ' showMessage is True. With showMessage False, this path leaves any splash
                    ' form as it was.
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Return String.Empty
            Catch ex As Exception
                transaction.Rollback()
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                If showMessage = True Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    ' The failure dialog joins the failing statement, the exception text and
                    ' CommandText, each separated by the same GetString2 text used in the other
                    ' methods.
                    DevExpress.XtraEditors.XtraMessageBox.Show(fail & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString & CallerVerifier.GetString2(-1144108132) & command.CommandText)
                End If
                Return String.Empty
            Finally
                ' The connection is closed in Finally after either commit or rollback, before the
                ' String.Empty result returns.
                connection.Close()
            End Try
        Catch ex As Exception
            If showMessage = True Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString)
            End If
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Builds a 22-statement list and runs it in one transaction, with the same 1800-second timeout
    ''' and failure reporting as ExecuteSqlScripts. Its success path returns
    ''' CallerVerifier.GetString2(-1144471985), while each failure path returns String.Empty.
    ''' </summary>
    Public Function ExecuteSqlMigration(ByVal databaseName As String, ByVal showMessage As Boolean, ByVal progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim connectionString As String = DataAccess.ReadConnectionFromRegistry(databaseName, 10, String.Empty)
        Dim connection As New SqlConnection(connectionString)
        Dim command As New SqlCommand
        Dim str_ As List(Of String)
        Dim i As Integer
        Dim transaction As SqlTransaction
        Dim fail As String = String.Empty

        Try
            If connection.State = ConnectionState.Closed Then connection.Open()
            If connection.State = ConnectionState.Closed Then
                If showMessage = True Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) + databaseName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Return String.Empty
            End If

            transaction = connection.BeginTransaction
            ' Each of the 22 statements may take up to 1800 seconds before SqlClient raises a
            ' timeout, which then triggers the rollback.
            command.CommandTimeout = 1800
            command.Connection = connection
            command.Transaction = transaction

            str_ = New List(Of String)
            ' Entries run in the order added. Three of them take their text from BuildLogEntry
            ' rather than directly from GetString2.
            str_.Add(CallerVerifier.GetString2(-1144641918))
            str_.Add(CallerVerifier.GetString2(-1144641987))
            str_.Add(CallerVerifier.GetString2(-1144641595))
            str_.Add(CallerVerifier.GetString2(-1144641662))
            str_.Add(CallerVerifier.GetString2(-1144641672))
            str_.Add(CallerVerifier.GetString2(-1144641781))

            ' This is the first BuildLogEntry result in the migration, passed with flags True,
            ' False, True; the two that follow use True, True, True.
            str_.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144397312), CallerVerifier.GetString2(-1144213632), CallerVerifier.GetString2(-1144397290), CallerVerifier.GetString2(-1144396810), CallerVerifier.GetString2(-1144101327), True, False, True)))
            str_.Add(CallerVerifier.GetString2(-1144641307))
            str_.Add(CallerVerifier.GetString2(-1144396964))
            str_.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144396546), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144396601), CallerVerifier.GetString2(-1144456678), CallerVerifier.GetString2(-1144101327), True, True, True)))
            str_.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144396546), CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144641459), CallerVerifier.GetString2(-1144212385), CallerVerifier.GetString2(-1144101327), True, True, True)))

            Try
            Catch

            End Try

            str_.Add(CallerVerifier.GetString2(-1144640524))
            str_.Add(CallerVerifier.GetString2(-1144640636))
            str_.Add(CallerVerifier.GetString2(-1144640327))
            str_.Add(CallerVerifier.GetString2(-1144640030))
            str_.Add(CallerVerifier.GetString2(-1144639768))
            str_.Add(CallerVerifier.GetString2(-1144639879))
            str_.Add(CallerVerifier.GetString2(-1144639517))
            str_.Add(CallerVerifier.GetString2(-1144639553))
            ' These two entries are the same ones ExecuteSqlScripts runs. Here they run inside the
            ' migration's transaction, so a failure in them also rolls back everything above.
            str_.Add(CallerVerifier.GetString2(-1144748164))
            str_.Add(CallerVerifier.GetString2(-1144748278))

            ' This is the final statement, bringing the list to 22 entries. Each successful
            ' statement therefore advances the bar by 1 of 22, about 4.5 percent.
            str_.Add(CallerVerifier.GetString2(-1144395341))

            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = str_.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            Try

                For i = 0 To str_.Count - 1
                    ' Because fail is updated before ExecuteNonQuery, if statement 5 of 22 throws,
                    ' the dialog names statement 5 and the bar stands at 4 steps.
                    fail = str_(i)
                    command.CommandText = str_(i)
                    command.ExecuteNonQuery()
                    Application.DoEvents()
                    progressBar.PerformStep()
                    progressBar.Update()
                Next

                transaction.Commit()
                If showMessage = True Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ' This return is reached only after Commit, so callers can compare the result with
                ' the String.Empty returned from each failure path.
                Return CallerVerifier.GetString2(-1144471985)
            Catch ex As Exception
                transaction.Rollback()
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                If showMessage = True Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    DevExpress.XtraEditors.XtraMessageBox.Show(fail & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString & CallerVerifier.GetString2(-1144108132) & command.CommandText)
                End If
                ' After a rollback, the result is String.Empty regardless of showMessage, and the
                ' connection is still closed by the Finally block.
                Return String.Empty
            Finally
                connection.Close()
            End Try
        Catch ex As Exception
            If showMessage = True Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString)
            End If
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Creates a session object and an application object from CLSIDs. It sets the application's
    ''' title around documentName, opens it and attaches it to the session as Key. It then creates a
    ''' third object and fills its caption, active item and four named Menu values from taskName,
    ''' parameterValue and fixed texts before adding it to the session's Items. Errors inside the
    ''' Try are shown in a dialog and not rethrown.
    ''' </summary>
    Public Sub InvokeComTask(ByVal taskName As String, ByVal documentName As String, ByVal parameterValue As String)
        Dim task As ComTaskRecord
        ' Both CreateInstance calls run before the Try. If a COM class cannot be created, the
        ' exception goes to the caller without the dialog and without the Close in Finally.
        Dim session As ComSession = CType(Activator.CreateInstance(Marshal.GetTypeFromCLSID(New System.Guid(CallerVerifier.GetString2(-1144747826)))), ComSession)
        Dim app As ComApplication = CType(Activator.CreateInstance(Marshal.GetTypeFromCLSID(New System.Guid(CallerVerifier.GetString2(-1144472183)))), ComApplication)

        Try
            ' The title is built from GetString2 text, then documentName, then more GetString2
            ' text. Position is then set to 5, and Open is called with three empty strings and -1
            ' before the object is linked to the session.
            CType(app, IDocumentItem).Title = CallerVerifier.GetString2(-1144472218) & documentName & CallerVerifier.GetString2(-1144472266)
            CType(app, IDocumentItem).Position = 5
            CType(app, IDocumentItem).Open(String.Empty, String.Empty, String.Empty, -1)
            Dim documentCount = CType(app, IDocumentItem).Count
            ' The session's Key is set to the opened application object, and below the task's
            ' ActiveItem is set to the session. This links all three objects before the task is
            ' added.
            CType(session, IItemGroup).Key = app
            ' The task object is created inside the Try, so a failure here is reported in the
            ' dialog and the application object is still closed.
            task = CType(Activator.CreateInstance(Marshal.GetTypeFromCLSID(New System.Guid(CallerVerifier.GetString2(-1144747845)))), ComTaskRecord)
            CType(task, IFormWindow).Caption = taskName
            CType(task, IFormWindow).ActiveItem = session
            ' Menu entries are looked up by name. parameterValue and taskName fill two of them, a
            ' fixed GetString2 value fills a third, and the fourth is set to True.
            CType(task, IFormWindow).Menu(CallerVerifier.GetString2(-1144747888)).Value = parameterValue
            CType(task, IFormWindow).Menu(CallerVerifier.GetString2(-1144747920)).Value = CallerVerifier.GetString2(-1144747989)
            CType(task, IFormWindow).Menu(CallerVerifier.GetString2(-1144747977)).Value = taskName
            CType(task, IFormWindow).Menu(CallerVerifier.GetString2(-1144748011)).Value = True
            ' Adding the task to the session's Items is the last step, after every property is
            ' set. An exception at any earlier step leaves the task unadded.
            CType(session, IItemGroup).Items.Add(task)
        Catch ex As Exception
            ' The error is shown with the same translated dialog title used elsewhere in this
            ' module and is then swallowed. The Sub returns normally, so the caller receives no
            ' failure signal.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Once the Try has been entered, Close runs after both success and failure, so the
            ' application object opened above is closed either way.
            CType(app, IDocumentItem).Close()
        End Try
    End Sub

End Module
