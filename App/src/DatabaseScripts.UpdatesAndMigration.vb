' Four functions each run a fixed, ordered list of SQL command texts against the database named by
' a registry connection entry. Each function uses one SqlConnection and one SqlTransaction, and
' the progress bar moves one step per command. Every command text comes from
' CallerVerifier.GetString2 or BuildLogEntry, and RunSchemaScripts also inserts
' DataAccess.ExportFolderName into one of them. If any command fails, the whole list is rolled
' back and the function returns an empty string; a full run commits and returns a non-empty
' GetString2 text. ApplyDatabaseUpdate and RunDatabaseMigration then write values into
' DataAccess.SettingsKey, and message boxes appear only when showMessages is True.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Module DatabaseScripts
    ''' <summary>
    ''' Runs the largest list (102 command texts) in one transaction and, after commit, writes six
    ''' values to DataAccess.SettingsKey. It returns the GetString2(-1144471955) text on success and
    ''' an empty string on any handled failure, so callers should test the result for empty rather
    ''' than wait for an exception. A Nothing progressBar makes the setup throw before the first
    ''' command, and the outer Catch turns that into an empty result.
    ''' </summary>
    Public Function ApplyDatabaseUpdate(connectionName As String, showMessages As Boolean, progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim connStr = DataAccess.ReadConnectionFromRegistry(connectionName, 10, "")
        ' The SqlConnection constructor checks the connection text but does not open it, and this
        ' line sits outside the Try. A malformed connection string therefore throws
        ' ArgumentException to the caller instead of producing an empty return.
        Dim dssc As New SqlConnection(connStr)
        Dim dsc As New SqlCommand
        ' seq holds the entry currently running, so the failure message can show which script
        ' stopped the batch. It stays empty if the failure happens before the loop starts.
        Dim seq As String = ""
        Try
            ' A failed Open throws, and the outer Catch turns that into an empty result. The State
            ' check that follows returns an empty string without running any command if the
            ' connection is still closed.
            If dssc.State = ConnectionState.Closed Then dssc.Open()
            If dssc.State = ConnectionState.Closed Then
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & connectionName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return ""
            End If

            ' Every entry shares this one transaction, so the batch is all-or-nothing. For
            ' example, a failure at entry 50 also undoes entries 0 through 49.
            Dim trans As SqlTransaction = dssc.BeginTransaction()
            ' The 1800-second limit applies to each ExecuteNonQuery call separately, not to the
            ' whole batch. The 102 commands together are therefore not capped at 30 minutes.
            dsc.CommandTimeout = 1800
            dsc.Connection = dssc
            ' ADO.NET requires a command on a connection with a pending local transaction to carry
            ' that transaction; otherwise ExecuteNonQuery throws.
            dsc.Transaction = trans

            ' List order is execution order, and the loop below runs each entry exactly once. The
            ' list mixes 74 plain GetString2 texts with 28 texts returned by BuildLogEntry.
            Dim sqlcrt As New List(Of String)
            sqlcrt.Add(CallerVerifier.GetString2(-1144619272))
            sqlcrt.Add(CallerVerifier.GetString2(-1144619353))
            sqlcrt.Add(CallerVerifier.GetString2(-1144619399))
            sqlcrt.Add(CallerVerifier.GetString2(-1144619474))
            sqlcrt.Add(CallerVerifier.GetString2(-1144442417))
            sqlcrt.Add(CallerVerifier.GetString2(-1144619068))
            sqlcrt.Add(CallerVerifier.GetString2(-1144442612))
            sqlcrt.Add(CallerVerifier.GetString2(-1144619180))
            sqlcrt.Add(CallerVerifier.GetString2(-1144635215))
            ' BuildLogEntry's result is executed as command text like any other entry. Most calls
            ' pass True, False, True as the last three arguments, but some pass False first or
            ' True second, and those calls must keep their own values.
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144256192), CallerVerifier.GetString2(-1144449676), CallerVerifier.GetString2(-1144240149), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144255665), CallerVerifier.GetString2(-1144635275), CallerVerifier.GetString2(-1144228118), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144442312))
            sqlcrt.Add(CallerVerifier.GetString2(-1144635308))
            sqlcrt.Add(CallerVerifier.GetString2(-1144441959))
            sqlcrt.Add(CallerVerifier.GetString2(-1144634951))
            sqlcrt.Add(CallerVerifier.GetString2(-1144635023))
            sqlcrt.Add(CallerVerifier.GetString2(-1144441687))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144441745), CallerVerifier.GetString2(-1144441737), CallerVerifier.GetString2(-1144228118), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144635093))
            sqlcrt.Add(CallerVerifier.GetString2(-1144441362))
            sqlcrt.Add(CallerVerifier.GetString2(-1144635118))
            sqlcrt.Add(CallerVerifier.GetString2(-1144634841))
            sqlcrt.Add(CallerVerifier.GetString2(-1144441266))
            sqlcrt.Add(CallerVerifier.GetString2(-1144634485))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144441745), CallerVerifier.GetString2(-1144441338), CallerVerifier.GetString2(-1144228118), CallerVerifier.GetString2(-1144101327), False, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144634531))
            sqlcrt.Add(CallerVerifier.GetString2(-1144440952))
            sqlcrt.Add(CallerVerifier.GetString2(-1144634599))
            sqlcrt.Add(CallerVerifier.GetString2(-1144440595))
            sqlcrt.Add(CallerVerifier.GetString2(-1144634224))
            sqlcrt.Add(CallerVerifier.GetString2(-1144440832))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144440362), CallerVerifier.GetString2(-1144440391), CallerVerifier.GetString2(-1144633896), CallerVerifier.GetString2(-1144440471), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144440362), CallerVerifier.GetString2(-1144341465), CallerVerifier.GetString2(-1144440455), CallerVerifier.GetString2(-1144149713), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144633928))
            sqlcrt.Add(CallerVerifier.GetString2(-1144440093))
            sqlcrt.Add(CallerVerifier.GetString2(-1144633994))
            sqlcrt.Add(CallerVerifier.GetString2(-1144440195))
            sqlcrt.Add(CallerVerifier.GetString2(-1144634098))
            sqlcrt.Add(CallerVerifier.GetString2(-1144633732))
            sqlcrt.Add(CallerVerifier.GetString2(-1144633850))
            sqlcrt.Add(CallerVerifier.GetString2(-1144439630))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144340747), CallerVerifier.GetString2(-1144221636), CallerVerifier.GetString2(-1144439684), CallerVerifier.GetString2(-1144218976), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144633468))
            sqlcrt.Add(CallerVerifier.GetString2(-1144439361))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144439452), CallerVerifier.GetString2(-1144221636), CallerVerifier.GetString2(-1144439483), CallerVerifier.GetString2(-1144218976), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144633594))
            sqlcrt.Add(CallerVerifier.GetString2(-1144633198))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144221453), CallerVerifier.GetString2(-1144221636), CallerVerifier.GetString2(-1144439231), CallerVerifier.GetString2(-1144218976), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144633312))
            sqlcrt.Add(CallerVerifier.GetString2(-1144632928))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144221120), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144438931), CallerVerifier.GetString2(-1144223682), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144632962))
            sqlcrt.Add(CallerVerifier.GetString2(-1144439023))
            sqlcrt.Add(CallerVerifier.GetString2(-1144633068))
            sqlcrt.Add(CallerVerifier.GetString2(-1144454814))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144221822), CallerVerifier.GetString2(-1144454867), CallerVerifier.GetString2(-1144246894), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144221453), CallerVerifier.GetString2(-1144454858), CallerVerifier.GetString2(-1144223261), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144221636), CallerVerifier.GetString2(-1144454893), CallerVerifier.GetString2(-1144223736), CallerVerifier.GetString2(-1144101327), False, False, True))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144454402), CallerVerifier.GetString2(-1144223682), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144221120), CallerVerifier.GetString2(-1144454457), CallerVerifier.GetString2(-1144223698), CallerVerifier.GetString2(-1144101327), False, False, True))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144454481), CallerVerifier.GetString2(-1144216835), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144454479), CallerVerifier.GetString2(-1144227774), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144632394))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144454567), CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144454618), CallerVerifier.GetString2(-1144454629), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144632456))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144454179), CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144454235), CallerVerifier.GetString2(-1144454629), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144632531))
            sqlcrt.Add(CallerVerifier.GetString2(-1144453909))
            sqlcrt.Add(CallerVerifier.GetString2(-1144632192))
            sqlcrt.Add(CallerVerifier.GetString2(-1144631579))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144272283), CallerVerifier.GetString2(-1144341465), CallerVerifier.GetString2(-1144631627), CallerVerifier.GetString2(-1144149713), CallerVerifier.GetString2(-1144101327), True, True, True))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144272283), CallerVerifier.GetString2(-1144341465), CallerVerifier.GetString2(-1144631664), CallerVerifier.GetString2(-1144631693), CallerVerifier.GetString2(-1144101327), False, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144631743))
            sqlcrt.Add(CallerVerifier.GetString2(-1144631054))
            sqlcrt.Add(CallerVerifier.GetString2(-1144453833))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144631190), CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144631181), CallerVerifier.GetString2(-1144212385), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144631216))
            sqlcrt.Add(CallerVerifier.GetString2(-1144630844))
            sqlcrt.Add(CallerVerifier.GetString2(-1144453245))
            sqlcrt.Add(CallerVerifier.GetString2(-1144631024))
            sqlcrt.Add(CallerVerifier.GetString2(-1144630654))
            sqlcrt.Add(CallerVerifier.GetString2(-1144453072))
            sqlcrt.Add(CallerVerifier.GetString2(-1144452659))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144452717), CallerVerifier.GetString2(-1144452742), CallerVerifier.GetString2(-1144452790), CallerVerifier.GetString2(-1144452820), CallerVerifier.GetString2(-1144101327), True, True, True))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144452717), CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144630456), CallerVerifier.GetString2(-1144212385), CallerVerifier.GetString2(-1144101327), True, True, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144630493))
            sqlcrt.Add(CallerVerifier.GetString2(-1144452468))
            sqlcrt.Add(CallerVerifier.GetString2(-1144630131))
            sqlcrt.Add(CallerVerifier.GetString2(-1144630233))
            sqlcrt.Add(CallerVerifier.GetString2(-1144452266))
            sqlcrt.Add(CallerVerifier.GetString2(-1144451866))
            sqlcrt.Add(CallerVerifier.GetString2(-1144451932))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144451974), CallerVerifier.GetString2(-1144452023), CallerVerifier.GetString2(-1144452027), CallerVerifier.GetString2(-1144452061), CallerVerifier.GetString2(-1144101327), True, True, True))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144451974), CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144630003), CallerVerifier.GetString2(-1144212385), CallerVerifier.GetString2(-1144101327), True, True, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144629528))
            sqlcrt.Add(CallerVerifier.GetString2(-1144451647))
            sqlcrt.Add(CallerVerifier.GetString2(-1144629579))
            sqlcrt.Add(CallerVerifier.GetString2(-1144451374))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144451479), CallerVerifier.GetString2(-1144266856), CallerVerifier.GetString2(-1144451483), CallerVerifier.GetString2(-1144451512), CallerVerifier.GetString2(-1144101327), True, True, True))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144451479), CallerVerifier.GetString2(-1144451493), CallerVerifier.GetString2(-1144451497), CallerVerifier.GetString2(-1144451526), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144629258))
            sqlcrt.Add(CallerVerifier.GetString2(-1144629355))
            ' Maximum equals the entry count and Step is 1, so each finished command adds one
            ' step. With 102 entries each step is about 0.98 percent, and PercentView shows 100
            ' only after the last command succeeds.
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = sqlcrt.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            Dim ix As Integer
            Try
                ' The loop stops at the first command that throws, and the Catch below handles it.
                ' Entries after the failing one never run.
                For ix = 0 To sqlcrt.Count - 1
                    ' seq is assigned before CommandText and execution, so it already holds the
                    ' failing entry when ExecuteNonQuery throws.
                    seq = sqlcrt(ix)
                    dsc.CommandText = sqlcrt(ix)
                    dsc.ExecuteNonQuery()
                    ' The batch runs on the calling UI thread, so DoEvents lets the form process
                    ' its message queue and repaint between commands.
                    Application.DoEvents()
                    progressBar.PerformStep()
                    ' Update repaints the bar immediately instead of waiting for the next paint
                    ' message.
                    progressBar.Update()
                Next
                ' Commit runs only after all entries have succeeded. From this point the database
                ' changes persist even if the settings writes below fail.
                trans.Commit()

                ' The settings writes share one empty Catch, so a registry failure never turns a
                ' committed update into an empty result. It does skip the writes that come after
                ' the failing one.
                Try
                    ' For a DWord value, RegistryKey.SetValue converts the Boolean to an integer,
                    ' so False is stored as 0 and True as 1.
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517154), False, Microsoft.Win32.RegistryValueKind.DWord)
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517136), CallerVerifier.GetString2(-1144099316), Microsoft.Win32.RegistryValueKind.String)
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517212), True, Microsoft.Win32.RegistryValueKind.DWord)
                    ' The stored value is whatever DataAccess2.GetIntByLookup returns for the same
                    ' name text, written as a String rather than a DWord. If the lookup throws,
                    ' the last two writes are skipped.
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144451123), DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1144451123)), Microsoft.Win32.RegistryValueKind.String)
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517245), True, Microsoft.Win32.RegistryValueKind.DWord)
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517227), False, Microsoft.Win32.RegistryValueKind.DWord)
                Catch
                End Try

                If showMessages Then
                    ' The splash form is closed before the message box so the box is shown without
                    ' the splash form still open.
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ' A non-empty result means every entry ran and the transaction committed.
                Return CallerVerifier.GetString2(-1144471955)
            Catch ex As Exception
                ' Rollback discards every entry executed so far in this transaction; the database
                ' is left as it was before the call.
                trans.Rollback()
                SplashScreenManager.CloseForm(False)
                If showMessages = True Then
                    ' The message joins the failing entry, the exception message and the command
                    ' text with the GetString2(-1144108132) separator. It goes through no
                    ' translation.
                    XtraMessageBox.Show(seq & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString & CallerVerifier.GetString2(-1144108132) & dsc.CommandText)
                End If
                ' An empty string is the only failure signal the caller receives when showMessages
                ' is False.
                Return ""
            Finally
                ' The Finally block runs after either Return above, so the connection is closed on
                ' both the committed path and the rolled-back path.
                dssc.Close()
            End Try
        Catch ex As Exception
            ' This outer handler covers failures that happen before the inner Try, such as opening
            ' the connection, beginning the transaction, building the list or setting up the
            ' progress bar. It shows the raw exception message.
            If showMessages Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(ex.Message.ToString)
            End If
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Runs six entries in one transaction. The first four are the same two GetString2 texts and
    ''' the same two BuildLogEntry calls that ApplyDatabaseUpdate also runs, followed by two texts
    ''' unique to this function. On success it returns the same GetString2(-1144471955) text as
    ''' ApplyDatabaseUpdate and writes no settings; on failure it returns an empty string.
    ''' </summary>
    Public Function ApplyDatabaseFixes(connectionName As String, showMessages As Boolean, progressBar As DevExpress.XtraEditors.ProgressBarControl) As String

        Dim connStr = DataAccess.ReadConnectionFromRegistry(connectionName, 10, "")
        Dim dssc As New SqlConnection(connStr)
        Dim dsc As New SqlCommand
        Try
            If dssc.State = ConnectionState.Closed Then dssc.Open()
            ' If Open did not throw but the connection is still closed, the function returns an
            ' empty string without beginning a transaction.
            If dssc.State = ConnectionState.Closed Then
                If showMessages = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & connectionName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return ""
            End If
            Dim trans As SqlTransaction = dssc.BeginTransaction()
            ' Each script gets the same 1800-second limit used by the other batches.
            dsc.CommandTimeout = 1800
            dsc.Connection = dssc
            dsc.Transaction = trans

            ' These entries run in the order added, and the whole list commits or rolls back as
            ' one unit.
            Dim sqlcrt As New List(Of String)
            sqlcrt.Add(CallerVerifier.GetString2(-1144632192))
            sqlcrt.Add(CallerVerifier.GetString2(-1144631579))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144272283), CallerVerifier.GetString2(-1144341465), CallerVerifier.GetString2(-1144631627), CallerVerifier.GetString2(-1144149713), CallerVerifier.GetString2(-1144101327), True, True, True))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144272283), CallerVerifier.GetString2(-1144341465), CallerVerifier.GetString2(-1144631664), CallerVerifier.GetString2(-1144631693), CallerVerifier.GetString2(-1144101327), False, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144629503))
            sqlcrt.Add(CallerVerifier.GetString2(-1144629116))
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            ' With six entries and Step 1, each finished command moves the bar about 16.7 percent.
            progressBar.Properties.Maximum = sqlcrt.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0
            Dim ix As Integer

            Try
                ' This loop keeps no seq copy. CommandText is set before ExecuteNonQuery, so it
                ' still holds the failing entry when the Catch reads it.
                For ix = 0 To sqlcrt.Count - 1
                    dsc.CommandText = sqlcrt(ix)
                    dsc.ExecuteNonQuery()
                    Application.DoEvents()
                    progressBar.PerformStep()
                    progressBar.Update()
                Next
                ' Commit is reached only when all six entries have succeeded.
                trans.Commit()
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return CallerVerifier.GetString2(-1144471955)
            Catch ex As Exception
                ' Rollback undoes any of the six entries already executed, so a partial fix never
                ' persists.
                trans.Rollback()
                SplashScreenManager.CloseForm(False)
                ' The failure message has no seq prefix; it contains only the exception message
                ' and the failing command text.
                If showMessages = True Then XtraMessageBox.Show(ex.Message.ToString & CallerVerifier.GetString2(-1144108132) & dsc.CommandText)
                Return ""
            Finally
                ' The Finally block closes the connection after either the success Return or the
                ' failure Return.
                dssc.Close()
            End Try
        Catch ex As Exception
            ' Outer failures, such as being unable to open the connection or begin the
            ' transaction, show the raw exception message only when showMessages is True.
            If showMessages Then XtraMessageBox.Show(ex.Message.ToString)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Runs eleven entries in one transaction. One entry is assembled at call time from
    ''' DataAccess.ExportFolderName. On success it returns GetString2(-1144471941), which is a
    ''' different constant from the one the update and fixes functions return; on failure it returns
    ''' an empty string.
    ''' </summary>
    Public Function RunSchemaScripts(connectionName As String, showMessages As Boolean, progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim connStr = DataAccess.ReadConnectionFromRegistry(connectionName, 10, "")
        Dim dssc As New SqlConnection(connStr)
        Dim dsc As New SqlCommand
        ' seq keeps the entry being executed for the failure message and stays empty if the
        ' failure happens before the loop.
        Dim seq As String = ""
        Try
            If dssc.State = ConnectionState.Closed Then dssc.Open()
            If dssc.State = ConnectionState.Closed Then
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & connectionName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return ""
            End If

            ' All eleven entries share this transaction, so the assembled entry and the plain ones
            ' commit or roll back together.
            Dim trans As SqlTransaction = dssc.BeginTransaction()
            dsc.CommandTimeout = 1800
            dsc.Connection = dssc
            dsc.Transaction = trans
            ' Entries execute in list order, and the assembled entry is second.
            Dim sqlcrt As New List(Of String)
            sqlcrt.Add(CallerVerifier.GetString2(-1144629216))
            ' The command text is built by placing DataAccess.ExportFolderName between 21
            ' GetString2 fragments, which makes 20 insertions. The folder name goes in as raw
            ' text, and its value when this line runs becomes part of the executed command.
            sqlcrt.Add(CallerVerifier.GetString2(-1144628505) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628570) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628604) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628622) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628695) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628735) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628238) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628314) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628352) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628358) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628386) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628432) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628460) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628005) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628082) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628108) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628178) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144628220) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144627718) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144627753) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144627831))
            sqlcrt.Add(CallerVerifier.GetString2(-1144627858))
            sqlcrt.Add(CallerVerifier.GetString2(-1144449941))
            ' BuildLogEntry output is executed like the plain entries and counts as one progress
            ' step.
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144450016), CallerVerifier.GetString2(-1144266856), CallerVerifier.GetString2(-1144449997), CallerVerifier.GetString2(-1144451512), CallerVerifier.GetString2(-1144101327), True, True, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144627538))
            sqlcrt.Add(CallerVerifier.GetString2(-1144449573))
            sqlcrt.Add(CallerVerifier.GetString2(-1144627609))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144440362), CallerVerifier.GetString2(-1144256192), CallerVerifier.GetString2(-1144627677), CallerVerifier.GetString2(-1144232469), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144627685))
            sqlcrt.Add(CallerVerifier.GetString2(-1144627245))

            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            ' Eleven entries with Step 1 means each finished command advances the bar about 9.1
            ' percent.
            progressBar.Properties.Maximum = sqlcrt.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0
            Dim ix As Integer
            Try
                For ix = 0 To sqlcrt.Count - 1
                    ' seq is set before execution, so the failure message can name the entry that
                    ' threw.
                    seq = sqlcrt(ix)
                    dsc.CommandText = sqlcrt(ix)
                    dsc.ExecuteNonQuery()
                    Application.DoEvents()
                    progressBar.PerformStep()
                    progressBar.Update()
                Next
                ' Commit runs only after all eleven entries have succeeded; nothing else is
                ' written after it.
                trans.Commit()

                If showMessages Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ' This success text differs from the one the update and fixes functions return.
                ' Any comparison with the result must use this constant.
                Return CallerVerifier.GetString2(-1144471941)
            Catch ex As Exception

                ' Rollback discards all entries executed in this call, including the assembled
                ' one.
                trans.Rollback()
                SplashScreenManager.CloseForm(False)
                If showMessages = True Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(seq & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString & CallerVerifier.GetString2(-1144108132) & dsc.CommandText)
                End If
                Return ""
            Finally
                ' The Finally block closes the connection whichever inner Return is taken.
                dssc.Close()
            End Try
        Catch ex As Exception
            ' This handler covers failures before the batch loop, such as opening the connection,
            ' starting the transaction or building the list.
            If showMessages Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(ex.Message.ToString)
            End If
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Runs two preliminary commands outside any transaction, then nineteen entries in one
    ''' transaction. After commit it stores a scalar result in DataAccess.SettingsKey and calls
    ''' SalesReports.NotifyWithProgress with the same progress bar. On success it returns
    ''' GetString2(-1144471951); on failure it returns an empty string.
    ''' </summary>
    Public Function RunDatabaseMigration(connectionName As String, showMessages As Boolean, progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim connStr = DataAccess.ReadConnectionFromRegistry(connectionName, 10, "")
        Dim dssc As New SqlConnection(connStr)
        Dim dsc As New SqlCommand
        Dim seq As String = ""
        Try
            If dssc.State = ConnectionState.Closed Then dssc.Open()
            If dssc.State = ConnectionState.Closed Then
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & connectionName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return ""
            End If
            ' The two preliminary commands run before BeginTransaction, inside an empty Catch.
            ' They can neither stop the migration nor be undone by a later rollback, and if the
            ' first one throws, the second is skipped.
            Try
                ' This helper receives the connection text rather than dssc, while the next call
                ' runs on the already opened dssc.
                DataAccess.ExecuteNonQueryTransactionAt(CallerVerifier.GetString2(-1144627299), connStr, 0, 30)
                ' No transaction is pending on dssc yet, so this command runs on its own, outside
                ' the transaction started below.
                DataAccess.ExecuteNonQueryReport(CallerVerifier.GetString2(-1144449056), dssc, 30, False, False)
            Catch
            End Try
            ' The transaction begins only after the preliminary commands. Every command issued on
            ' dssc from here on must carry trans.
            Dim trans As SqlTransaction = dssc.BeginTransaction()
            dsc.CommandTimeout = 1800
            dsc.Connection = dssc
            dsc.Transaction = trans

            ' The nineteen entries run in this order: 17 plain GetString2 texts and 2
            ' BuildLogEntry results.
            Dim sqlcrt As New List(Of String)
            sqlcrt.Add(CallerVerifier.GetString2(-1144643356))
            sqlcrt.Add(CallerVerifier.GetString2(-1144643397))
            sqlcrt.Add(CallerVerifier.GetString2(-1144643464))
            sqlcrt.Add(CallerVerifier.GetString2(-1144449121))
            sqlcrt.Add(CallerVerifier.GetString2(-1144449230))
            sqlcrt.Add(CallerVerifier.GetString2(-1144448851))
            sqlcrt.Add(CallerVerifier.GetString2(-1144643147))
            sqlcrt.Add(CallerVerifier.GetString2(-1144643319))
            sqlcrt.Add(CallerVerifier.GetString2(-1144642861))
            sqlcrt.Add(CallerVerifier.GetString2(-1144642585))
            sqlcrt.Add(CallerVerifier.GetString2(-1144642769))
            sqlcrt.Add(CallerVerifier.GetString2(-1144642474))
            sqlcrt.Add(CallerVerifier.GetString2(-1144642094))
            sqlcrt.Add(CallerVerifier.GetString2(-1144447295))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144447387), CallerVerifier.GetString2(-1144447410), CallerVerifier.GetString2(-1144447447), CallerVerifier.GetString2(-1144226630), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144642215))
            sqlcrt.Add(CallerVerifier.GetString2(-1144447055))
            sqlcrt.Add(BuildLogEntry(CallerVerifier.GetString2(-1144447387), CallerVerifier.GetString2(-1144447147), CallerVerifier.GetString2(-1144447184), CallerVerifier.GetString2(-1144397593), CallerVerifier.GetString2(-1144101327), True, False, True))
            sqlcrt.Add(CallerVerifier.GetString2(-1144641856))
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            ' Nineteen entries with Step 1 means each finished command advances the bar about 5.3
            ' percent.
            progressBar.Properties.Maximum = sqlcrt.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0
            Dim ix As Integer
            Try
                For ix = 0 To sqlcrt.Count - 1
                    ' seq holds the entry about to run, so the failure message can identify it.
                    seq = sqlcrt(ix)
                    dsc.CommandText = sqlcrt(ix)
                    dsc.ExecuteNonQuery()
                    Application.DoEvents()
                    progressBar.PerformStep()
                    progressBar.Update()
                Next
                ' Commit covers only the nineteen entries; the preliminary commands above were
                ' already applied on their own.
                trans.Commit()
                Try
                    ' The scalar is read through DataAccess.Connection, not dssc, and stored as a
                    ' String value. Any failure in the read or the write is swallowed after the
                    ' commit.
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144397645), DataAccess.ExecuteScalarToInt32(CallerVerifier.GetString2(-1144397672), DataAccess.Connection), Microsoft.Win32.RegistryValueKind.String)
                Catch
                End Try
                ' This call comes after the commit and the settings write and before the success
                ' message. It receives DataAccess.ConnectionString and the same progress bar,
                ' which has already reached its maximum.
                SalesReports.NotifyWithProgress(DataAccess.ConnectionString, progressBar, False)

                If showMessages Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ' This success text differs from those of the other three functions.
                Return CallerVerifier.GetString2(-1144471951)
            Catch ex As Exception

                ' Rollback undoes only the entries run inside the transaction; the two preliminary
                ' commands stay applied.
                trans.Rollback()
                SplashScreenManager.CloseForm(False)
                If showMessages = True Then
                    SplashScreenManager.CloseForm(False)

                    XtraMessageBox.Show(seq & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString & CallerVerifier.GetString2(-1144108132) & dsc.CommandText)
                End If
                Return ""
            Finally
                ' The Finally block closes dssc after either inner Return.
                dssc.Close()

            End Try

        Catch ex As Exception

            ' This handler covers failures before the batch, such as opening the connection,
            ' beginning the transaction or building the list. The preliminary commands cannot
            ' reach it because their own empty Catch absorbs their errors.
            If showMessages Then
                SplashScreenManager.CloseForm(False)

                XtraMessageBox.Show(ex.Message.ToString)
            End If
            Return ""
        End Try
    End Function
End Module
