' Four functions run fixed, ordered lists of statements against the server named by serverName and
' report progress on a ProgressBarControl passed in by the caller. RunComUpgrade, RunComPatch and
' RunFullUpgrade follow the same pattern through a ComApplication object. Each opens it, treats a
' Count of zero as an unreachable server, sends each statement through Open between two
' ToggleTransaction calls, and closes it in Finally, with a matching pair of
' AppHelper.WriteRegistryFlag calls around the work. RunSqlUpgrade instead opens a SqlConnection
' from a connection string read by DataAccess and runs its statement inside a SqlTransaction. Each
' function returns a non-empty string from CallerVerifier.GetString2 on success and String.Empty
' on every failure path, and shows message boxes only when showMessages is True.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.IO
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D
Imports System.Math
Imports DevExpress.XtraScheduler
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing.Printing
Imports System.Reflection

Partial Module DatabaseScripts

    ''' <summary>
    ''' The largest ComApplication run after RunFullUpgrade: 39 statements are sent in list order,
    ''' and registry values and one file are touched before the loop starts. It returns a GetString2
    ''' string on success and String.Empty otherwise, so callers can test the result for emptiness
    ''' to learn whether the run completed.
    ''' </summary>
    Function RunComUpgrade(serverName As String, showMessages As Boolean, progressBar As ProgressBarControl) As String
        Dim statements As List(Of String)
        ' comApp is created before the Try so that the Catch and Finally blocks can still call
        ' Save and Close on it when an exception is thrown early.
        Dim comApp As New ComApplication
        Dim index As Integer

        Try
            ' This call is paired with the WriteRegistryFlag(15000, 0, False) call in Finally.
            ' Because Finally runs on every exit, including the early Return when Count is zero,
            ' the second call always follows this one.
            AppHelper.WriteRegistryFlag(40000000, 12000, False)

            ' The title is built as a fixed prefix, then serverName, then a fixed suffix. The same
            ' three-part title is built by the other two ComApplication functions.
            comApp.Title = CallerVerifier.GetString2(-1144472218) & serverName & CallerVerifier.GetString2(-1144472266)
            comApp.Position = 5
            ' The four-argument Open with empty strings and -1 is the connection step. Its result
            ' is judged only through the Count check that follows, not through a return value.
            comApp.Open(String.Empty, String.Empty, String.Empty, -1)

            ' A Count of zero is treated as failure to reach the server. The error text ends with
            ' serverName, and the whole string is passed through TranslationModule.Translate
            ' before display.
            If comApp.Count = 0 Then
                If showMessages = True Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & serverName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                ' Returning here still runs Finally, so comApp.Close and the closing
                ' WriteRegistryFlag call happen even though no statement was run.
                Return String.Empty
            End If

            ' The list is built in full before anything runs, so Count is known and can become the
            ' progress bar's Maximum. Entries run strictly in the order they are added.
            statements = New List(Of String)
            statements.Add(CallerVerifier.GetString2(-1144485971))
            statements.Add(CallerVerifier.GetString2(-1144486082))
            statements.Add(CallerVerifier.GetString2(-1144485639))
            statements.Add(CallerVerifier.GetString2(-1144485723))
            statements.Add(CallerVerifier.GetString2(-1144485792))
            statements.Add(CallerVerifier.GetString2(-1144485849))
            statements.Add(CallerVerifier.GetString2(-1144485505))
            statements.Add(CallerVerifier.GetString2(-1144485181))
            statements.Add(CallerVerifier.GetString2(-1144485230))
            statements.Add(CallerVerifier.GetString2(-1144485332))
            statements.Add(CallerVerifier.GetString2(-1144484883))
            statements.Add(CallerVerifier.GetString2(-1144484960))
            statements.Add(CallerVerifier.GetString2(-1144485027))
            statements.Add(CallerVerifier.GetString2(-1144484668))
            statements.Add(CallerVerifier.GetString2(-1144484720))
            statements.Add(CallerVerifier.GetString2(-1144484818))
            statements.Add(CallerVerifier.GetString2(-1144484365))
            statements.Add(CallerVerifier.GetString2(-1144484480))
            statements.Add(CallerVerifier.GetString2(-1144484523))
            statements.Add(CallerVerifier.GetString2(-1144484198))
            statements.Add(CallerVerifier.GetString2(-1144483890))
            ' Some entries are produced by BuildLogEntry rather than taken directly from
            ' GetString2. The result is converted with CStr and runs in sequence like any other
            ' entry. This entry and the next share the same first argument and differ in the
            ' remaining ones.
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144483998), CallerVerifier.GetString2(-1144244676), CallerVerifier.GetString2(-1144484023), CallerVerifier.GetString2(-1144484059), CallerVerifier.GetString2(-1144101327), True, True, False)))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144483998), CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144484043), CallerVerifier.GetString2(-1144118778), CallerVerifier.GetString2(-1144101327), True, True, False)))
            statements.Add(CallerVerifier.GetString2(-1144483612))
            statements.Add(CallerVerifier.GetString2(-1144483798))
            ' Another adjacent pair built by BuildLogEntry shares its first argument. Both pairs
            ' in this function pass True, True, False as the last three arguments.
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144483382), CallerVerifier.GetString2(-1144244676), CallerVerifier.GetString2(-1144483373), CallerVerifier.GetString2(-1144484059), CallerVerifier.GetString2(-1144101327), True, True, False)))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144483382), CallerVerifier.GetString2(-1144281412), CallerVerifier.GetString2(-1144483447), CallerVerifier.GetString2(-1144118778), CallerVerifier.GetString2(-1144101327), True, True, False)))
            statements.Add(CallerVerifier.GetString2(-1144483484))
            statements.Add(CallerVerifier.GetString2(-1144483551))
            statements.Add(CallerVerifier.GetString2(-1144483080))
            statements.Add(CallerVerifier.GetString2(-1144483174))
            statements.Add(CallerVerifier.GetString2(-1144483247))
            statements.Add(CallerVerifier.GetString2(-1144482839))
            statements.Add(CallerVerifier.GetString2(-1144482885))
            statements.Add(CallerVerifier.GetString2(-1144482960))
            statements.Add(CallerVerifier.GetString2(-1144483062))
            statements.Add(CallerVerifier.GetString2(-1144482611))
            statements.Add(CallerVerifier.GetString2(-1144482662))
            statements.Add(CallerVerifier.GetString2(-1144482734))
            ' These three registry writes come before the statement loop and outside the
            ' ToggleTransaction bracket. They therefore stay in place whether or not the loop
            ' later throws. The third write stores False as a DWord, not as a string.
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1144128591), CallerVerifier.GetString2(-1144104199), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1144128595), CallerVerifier.GetString2(-1144116718), RegistryValueKind.String)
            DataAccess.RegistryStore.SetValue(CallerVerifier.GetString2(-1144517607), False, RegistryValueKind.DWord)

            ' The value is read with String.Empty as the default, so a missing registry value
            ' yields an empty path rather than Nothing. That keeps the Length test below from
            ' failing.
            Dim folderPath As String = CStr(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1144011262), String.Empty))

            ' AppendMissingLines is reached only when no file exists at folderPath and the path is
            ' not empty. An empty path, which is the default when the value is missing, is skipped
            ' by the Length check. An existing file leaves this block entirely.
            If Not File.Exists(folderPath) Then
                ' Two lines from GetString2 are passed as a list, together with a third string, to
                ' AppHelper.AppendMissingLines.
                If folderPath.Length > 0 Then AppHelper.AppendMissingLines(folderPath, New List(Of String)({CallerVerifier.GetString2(-1144482450), CallerVerifier.GetString2(-1144482482)}), CallerVerifier.GetString2(-1144098366))
            End If

            ' With Step 1, Minimum 0 and Maximum equal to the statement count, each PerformStep
            ' marks one finished statement. For the 39 entries here, each step is about 2.56
            ' percent, and the bar reads 100 percent only after the last statement.
            progressBar.Properties.[Step] = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = statements.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            ' The first ToggleTransaction comes before the loop and the second after it, so every
            ' statement runs between the pair. If an exception occurs inside the loop, the second
            ' call is not reached and control passes to Catch.
            comApp.ToggleTransaction()

            For index = 0 To statements.Count - 1
                ' Each statement goes to Open with the second argument omitted and 128 as the
                ' third. Any exception thrown here abandons the remaining statements.
                comApp.Open(statements.Item(index), , 128)

                ' DoEvents lets the form process pending messages between statements, so the
                ' progress bar can repaint during a long run. It also lets other UI events run
                ' while the loop is still active.
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next

            ' This closes the bracket opened before the loop. It is reached only when every
            ' statement finished without throwing.
            comApp.ToggleTransaction()

            ' The success box comes after the second ToggleTransaction, so it appears only once
            ' the whole list has been processed.
            If showMessages = True Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' Success returns a GetString2 value that differs from the one returned by RunComPatch
            ' and RunFullUpgrade, so callers can tell which run completed.
            Return CallerVerifier.GetString2(-1144471891)
        Catch ex As Exception
            ' On failure, Save is called on comApp before the splash form is closed. The
            ' statements that completed before the exception are not rolled back anywhere in this
            ' block.
            comApp.Save()
            ' Closing the splash form first keeps it from sitting in front of the error box.
            ' CloseForm(False) is called here regardless of showMessages.
            SplashScreenManager.CloseForm(False)

            If showMessages = True Then
                ' The raw exception message is shown untranslated, while the caption still goes
                ' through Translate.
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            Return String.Empty
        Finally
            ' Close runs on success, on the early Return and on failure alike.
            comApp.Close()
            AppHelper.WriteRegistryFlag(15000, 0, False)
        End Try
    End Function

    ''' <summary>
    ''' Same structure as RunComUpgrade with a five-entry list and no registry or file steps. The
    ''' opening WriteRegistryFlag uses different values from RunComUpgrade but matches
    ''' RunFullUpgrade.
    ''' </summary>
    Function RunComPatch(serverName As String, showMessages As Boolean, progressBar As ProgressBarControl) As String
        Dim comApp As New ComApplication
        Dim statements As List(Of String)
        Dim index As Integer

        Try
            ' This is paired with the WriteRegistryFlag(15000, 0, False) call in Finally, just as
            ' in RunComUpgrade.
            AppHelper.WriteRegistryFlag(4000000, 9500, False)

            comApp.Title = CallerVerifier.GetString2(-1144472218) & serverName & CallerVerifier.GetString2(-1144472266)
            comApp.Position = 5
            comApp.Open(String.Empty, String.Empty, String.Empty, -1)

            ' A Count of zero after Open is treated as an unreachable server. The error message
            ' and the early Return match RunComUpgrade.
            If comApp.Count = 0 Then
                If showMessages = True Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & serverName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                Return String.Empty
            End If

            ' The last entry here uses the same GetString2 key as the only statement in
            ' RunSqlUpgrade.
            statements = New List(Of String)
            statements.Add(CallerVerifier.GetString2(-1144482138))
            statements.Add(CallerVerifier.GetString2(-1144482296))
            statements.Add(CallerVerifier.GetString2(-1144481890))
            statements.Add(CallerVerifier.GetString2(-1144481566))
            statements.Add(CallerVerifier.GetString2(-1144481678))

            ' With five statements and Step 1, the bar advances 20 percent per statement: 0, 20,
            ' 40, 60, 80, 100.
            progressBar.Properties.[Step] = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = statements.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            ' All five statements run between this call and the one after the loop. An exception
            ' skips the second call and goes to Catch.
            comApp.ToggleTransaction()

            For index = 0 To statements.Count - 1
                comApp.Open(statements.Item(index), , 128)

                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next

            comApp.ToggleTransaction()

            If showMessages = True Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' On success this returns the same GetString2 key as RunSqlUpgrade.
            Return CallerVerifier.GetString2(-1144471933)
        Catch ex As Exception
            ' On failure, Save is called and the splash form is closed, mirroring RunComUpgrade,
            ' before the optional error box and the String.Empty return.
            comApp.Save()
            SplashScreenManager.CloseForm(False)

            If showMessages = True Then
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            Return String.Empty
        Finally
            ' Close and the closing registry flag run on every exit path.
            comApp.Close()
            AppHelper.WriteRegistryFlag(15000, 0, False)
        End Try
    End Function

    ''' <summary>
    ''' Uses ADO.NET directly instead of ComApplication. An inner Try covers the statement loop and
    ''' the transaction, and an outer Try catches failures while building or opening the connection.
    ''' Both return String.Empty on error.
    ''' </summary>
    Function RunSqlUpgrade(serverName As String, showMessages As Boolean, progressBar As ProgressBarControl) As String
        ' The connection string is read through DataAccess.ReadConnectionFromRegistry using
        ' serverName, the value 10 and an empty string. An invalid string makes the SqlConnection
        ' constructor throw into the outer Catch.
        Dim connectionString As String = DataAccess.ReadConnectionFromRegistry(serverName, 10, String.Empty)
        Dim connection As New SqlConnection(connectionString)
        Dim command As New SqlCommand

        Try
            ' Open is attempted only from the Closed state. If it fails, it throws into the outer
            ' Catch rather than leaving the state Closed, so the check that follows is a second
            ' guard.
            If connection.State = ConnectionState.Closed Then connection.Open()

            If connection.State = ConnectionState.Closed Then
                If showMessages = True Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & serverName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                Return String.Empty
            End If

            ' The transaction is begun only after the connection is confirmed open. Commit and
            ' Rollback in the inner Try decide whether the statement's changes persist.
            Dim transaction As SqlTransaction = connection.BeginTransaction()
            Dim index As Integer

            ' CommandTimeout is in seconds, so 1800 allows each statement up to 30 minutes before
            ' SqlClient raises a timeout exception, which lands in the inner Catch and triggers
            ' Rollback.
            command.CommandTimeout = 1800
            command.Connection = connection
            ' SqlClient requires the command to be enlisted in the connection's open transaction.
            ' Without this assignment, ExecuteNonQuery on a connection with a pending transaction
            ' throws.
            command.Transaction = transaction

            Dim statements As List(Of String) = New List(Of String)
            ' There is one statement, so with Maximum 1 and Step 1 the bar jumps from 0 to 100
            ' percent once it completes.
            statements.Add(CallerVerifier.GetString2(-1144481678))
            progressBar.Properties.[Step] = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = statements.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            Try
                For index = 0 To statements.Count - 1
                    command.CommandText = statements(index)
                    ' ExecuteNonQuery runs the text and ignores any result rows. A failure leaves
                    ' CommandText set to the failing statement, which the inner Catch includes in
                    ' its message.
                    command.ExecuteNonQuery()

                    Application.DoEvents()
                    progressBar.PerformStep()
                    progressBar.Update()
                Next

                ' Commit happens only after every statement succeeds, so a failure partway through
                ' leaves none of the list applied.
                transaction.Commit()

                If showMessages = True Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ' Returning here still runs the inner Finally, which closes the connection before
                ' the value reaches the caller.
                Return CallerVerifier.GetString2(-1144471933)
            Catch ex As Exception
                ' Rollback undoes everything executed under the transaction before the splash form
                ' is closed.
                transaction.Rollback()
                SplashScreenManager.CloseForm(False)

                If showMessages = True Then
                    ' The message joins the exception text, a GetString2 separator and the failing
                    ' CommandText, so the user sees which statement failed. Unlike the other
                    ' boxes, this one has no translated caption or icon.
                    XtraMessageBox.Show(ex.Message.ToString & CallerVerifier.GetString2(-1144108132) & command.CommandText)
                End If

                Return String.Empty
            Finally
                ' The connection is closed on success and on failure of the statement loop alike.
                connection.Close()
            End Try
        Catch ex As Exception
            ' This catches failures from reading the connection string, building the connection or
            ' opening it. The raw exception text is shown without caption or translation.
            If showMessages = True Then
                XtraMessageBox.Show(ex.Message.ToString)
            End If

            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' The longest ComApplication run, with 115 statements sent in order between two
    ''' ToggleTransaction calls. Its registry-flag values match RunComPatch, and it returns its own
    ''' GetString2 value on success.
    ''' </summary>
    Function RunFullUpgrade(serverName As String, showMessages As Boolean, progressBar As ProgressBarControl) As String
        Dim comApp As New ComApplication

        Try
            ' This is paired with WriteRegistryFlag(15000, 0, False) in Finally, which runs even
            ' when the Count check returns early.
            AppHelper.WriteRegistryFlag(4000000, 9500, False)

            comApp.Title = CallerVerifier.GetString2(-1144472218) & serverName & CallerVerifier.GetString2(-1144472266)
            comApp.Position = 5
            comApp.Open(String.Empty, String.Empty, String.Empty, -1)

            ' The unreachable-server check is the same as in the other two ComApplication
            ' functions.
            If comApp.Count = 0 Then
                If showMessages = True Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & serverName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                Return String.Empty
            End If

            Dim index As Integer
            Dim statements As List(Of String) = New List(Of String)
            statements.Add(CallerVerifier.GetString2(-1144481782))
            statements.Add(CallerVerifier.GetString2(-1144481316))
            statements.Add(CallerVerifier.GetString2(-1144481356))
            statements.Add(CallerVerifier.GetString2(-1144481469))
            statements.Add(CallerVerifier.GetString2(-1144481536))
            statements.Add(CallerVerifier.GetString2(-1144481146))
            statements.Add(CallerVerifier.GetString2(-1144481198))
            statements.Add(CallerVerifier.GetString2(-1144480820))
            statements.Add(CallerVerifier.GetString2(-1144480917))
            statements.Add(CallerVerifier.GetString2(-1144480999))
            ' Entries from BuildLogEntry are mixed among the literal statements. Several first
            ' arguments recur in adjacent calls, such as the pairs at 313 to 316, 321 and 322, and
            ' 327 and 328, and some calls pass the same string as both their fourth and fifth
            ' arguments.
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144480577), CallerVerifier.GetString2(-1144340747), CallerVerifier.GetString2(-1144480633), CallerVerifier.GetString2(-1144019105), CallerVerifier.GetString2(-1144101327), True, True, False)))
            statements.Add(CallerVerifier.GetString2(-1144480696))
            statements.Add(CallerVerifier.GetString2(-1144480412))
            statements.Add(CallerVerifier.GetString2(-1144479925))
            statements.Add(CallerVerifier.GetString2(-1144479966))
            statements.Add(CallerVerifier.GetString2(-1144430436))
            statements.Add(CallerVerifier.GetString2(-1144430544))
            statements.Add(CallerVerifier.GetString2(-1144430178))
            ' In this call the fourth and fifth arguments come from the same GetString2 key.
            ' Elsewhere, for example at 314, they differ.
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144430335), CallerVerifier.GetString2(-1144429854), CallerVerifier.GetString2(-1144429833), CallerVerifier.GetString2(-1144429920), CallerVerifier.GetString2(-1144429920), True, True, False)))
            statements.Add(CallerVerifier.GetString2(-1144429899))
            statements.Add(CallerVerifier.GetString2(-1144430051))
            statements.Add(CallerVerifier.GetString2(-1144429640))
            statements.Add(CallerVerifier.GetString2(-1144429807))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144429462), CallerVerifier.GetString2(-1144429491), CallerVerifier.GetString2(-1144429484), CallerVerifier.GetString2(-1144429549), CallerVerifier.GetString2(-1144429549), True, True, False)))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144429854), CallerVerifier.GetString2(-1144429491), CallerVerifier.GetString2(-1144429062), CallerVerifier.GetString2(-1144429549), CallerVerifier.GetString2(-1144429549), True, True, False)))
            statements.Add(CallerVerifier.GetString2(-1144429101))
            statements.Add(CallerVerifier.GetString2(-1144428876))
            statements.Add(CallerVerifier.GetString2(-1144428973))
            statements.Add(CallerVerifier.GetString2(-1144428736))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144428298), CallerVerifier.GetString2(-1144428336), CallerVerifier.GetString2(-1144428378), CallerVerifier.GetString2(-1144428399), CallerVerifier.GetString2(-1144428399), True, True, False)))
            statements.Add(CallerVerifier.GetString2(-1144428441))
            statements.Add(CallerVerifier.GetString2(-1144428044))
            statements.Add(CallerVerifier.GetString2(-1144428131))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144427835), CallerVerifier.GetString2(-1144257685), CallerVerifier.GetString2(-1144427845), CallerVerifier.GetString2(-1144234065), CallerVerifier.GetString2(-1144234065), True, True, False)))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144427835), CallerVerifier.GetString2(-1144427922), CallerVerifier.GetString2(-1144427908), CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1144427983), True, True, False)))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144428298), CallerVerifier.GetString2(-1144427922), CallerVerifier.GetString2(-1144428017), CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1144427983), True, True, False)))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144430335), CallerVerifier.GetString2(-1144427922), CallerVerifier.GetString2(-1144427526), CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1144427983), True, True, False)))
            statements.Add(CallerVerifier.GetString2(-1144427564))
            statements.Add(CallerVerifier.GetString2(-1144427753))
            statements.Add(CallerVerifier.GetString2(-1144427343))
            statements.Add(CallerVerifier.GetString2(-1144427009))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144427149), CallerVerifier.GetString2(-1144427922), CallerVerifier.GetString2(-1144427177), CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1144427983), True, True, False)))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144427149), CallerVerifier.GetString2(-1144427260), CallerVerifier.GetString2(-1144426772), CallerVerifier.GetString2(-1144426837), CallerVerifier.GetString2(-1144426837), True, True, False)))
            statements.Add(CallerVerifier.GetString2(-1144426829))
            statements.Add(CallerVerifier.GetString2(-1144426945))
            statements.Add(CallerVerifier.GetString2(-1144426641))
            statements.Add(CallerVerifier.GetString2(-1144426256))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144426438), CallerVerifier.GetString2(-1144257401), CallerVerifier.GetString2(-1144426472), CallerVerifier.GetString2(-1144234482), CallerVerifier.GetString2(-1144234482), True, True, False)))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144426438), CallerVerifier.GetString2(-1144427922), CallerVerifier.GetString2(-1144426045), CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1144427983), True, True, False)))
            statements.Add(CallerVerifier.GetString2(-1144426062))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144257937), CallerVerifier.GetString2(-1144427922), CallerVerifier.GetString2(-1144426239), CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1144427983), True, True, False)))
            statements.Add(CallerVerifier.GetString2(-1144425756))
            statements.Add(CallerVerifier.GetString2(-1144425914))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144425530), CallerVerifier.GetString2(-1144425561), CallerVerifier.GetString2(-1144425552), CallerVerifier.GetString2(-1144425617), CallerVerifier.GetString2(-1144425617), True, True, False)))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144425530), CallerVerifier.GetString2(-1144257107), CallerVerifier.GetString2(-1144425608), CallerVerifier.GetString2(-1144234385), CallerVerifier.GetString2(-1144234385), True, True, False)))
            statements.Add(CallerVerifier.GetString2(-1144425682))
            statements.Add(CallerVerifier.GetString2(-1144425341))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144425461), CallerVerifier.GetString2(-1144427922), CallerVerifier.GetString2(-1144425456), CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1144427983), True, True, False)))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144425461), CallerVerifier.GetString2(-1144429854), CallerVerifier.GetString2(-1144425009), CallerVerifier.GetString2(-1144429920), CallerVerifier.GetString2(-1144429920), True, True, False)))
            statements.Add(CallerVerifier.GetString2(-1144425052))
            statements.Add(CallerVerifier.GetString2(-1144424798))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144424877), CallerVerifier.GetString2(-1144427922), CallerVerifier.GetString2(-1144424898), CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1144427983), True, True, False)))
            statements.Add(CallerVerifier.GetString2(-1144424470))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144424691), CallerVerifier.GetString2(-1144427260), CallerVerifier.GetString2(-1144424213), CallerVerifier.GetString2(-1144426837), CallerVerifier.GetString2(-1144426837), True, True, False)))
            statements.Add(CallerVerifier.GetString2(-1144424229))
            statements.Add(CallerVerifier.GetString2(-1144424404))
            statements.Add(CallerVerifier.GetString2(-1144423979))
            statements.Add(CallerVerifier.GetString2(-1144424113))
            statements.Add(CallerVerifier.GetString2(-1144423763))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144423846), CallerVerifier.GetString2(-1144427260), CallerVerifier.GetString2(-1144423902), CallerVerifier.GetString2(-1144426837), CallerVerifier.GetString2(-1144426837), True, True, False)))
            statements.Add(CallerVerifier.GetString2(-1144423907))
            statements.Add(CallerVerifier.GetString2(-1144423668))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144423233), CallerVerifier.GetString2(-1144427260), CallerVerifier.GetString2(-1144423290), CallerVerifier.GetString2(-1144426837), CallerVerifier.GetString2(-1144426837), True, True, False)))
            statements.Add(CallerVerifier.GetString2(-1144423312))
            statements.Add(CallerVerifier.GetString2(-1144422916))
            statements.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144423059), CallerVerifier.GetString2(-1144428336), CallerVerifier.GetString2(-1144423096), CallerVerifier.GetString2(-1144428399), CallerVerifier.GetString2(-1144428399), True, True, False)))
            statements.Add(CallerVerifier.GetString2(-1144423109))
            statements.Add(CallerVerifier.GetString2(-1144422801))
            statements.Add(CallerVerifier.GetString2(-1144422487))
            statements.Add(CallerVerifier.GetString2(-1144422652))
            statements.Add(CallerVerifier.GetString2(-1144438673))
            statements.Add(CallerVerifier.GetString2(-1144438288))
            statements.Add(CallerVerifier.GetString2(-1144438379))
            statements.Add(CallerVerifier.GetString2(-1144438519))
            statements.Add(CallerVerifier.GetString2(-1144438110))
            statements.Add(CallerVerifier.GetString2(-1144438201))
            statements.Add(CallerVerifier.GetString2(-1144437882))
            statements.Add(CallerVerifier.GetString2(-1144437539))
            statements.Add(CallerVerifier.GetString2(-1144437744))
            statements.Add(CallerVerifier.GetString2(-1144437419))
            statements.Add(CallerVerifier.GetString2(-1144437031))
            statements.Add(CallerVerifier.GetString2(-1144437167))
            statements.Add(CallerVerifier.GetString2(-1144436823))
            statements.Add(CallerVerifier.GetString2(-1144436498))
            statements.Add(CallerVerifier.GetString2(-1144436703))
            statements.Add(CallerVerifier.GetString2(-1144436360))
            statements.Add(CallerVerifier.GetString2(-1144435996))
            statements.Add(CallerVerifier.GetString2(-1144436128))
            statements.Add(CallerVerifier.GetString2(-1144435734))
            statements.Add(CallerVerifier.GetString2(-1144435963))
            statements.Add(CallerVerifier.GetString2(-1144435664))
            statements.Add(CallerVerifier.GetString2(-1144435409))
            statements.Add(CallerVerifier.GetString2(-1144435052))
            statements.Add(CallerVerifier.GetString2(-1144434783))
            statements.Add(CallerVerifier.GetString2(-1144434440))
            statements.Add(CallerVerifier.GetString2(-1144434635))
            statements.Add(CallerVerifier.GetString2(-1144434255))
            statements.Add(CallerVerifier.GetString2(-1144434374))
            statements.Add(CallerVerifier.GetString2(-1144434016))
            statements.Add(CallerVerifier.GetString2(-1144434129))
            statements.Add(CallerVerifier.GetString2(-1144433819))
            statements.Add(CallerVerifier.GetString2(-1144433483))
            statements.Add(CallerVerifier.GetString2(-1144433212))
            statements.Add(CallerVerifier.GetString2(-1144432917))
            ' The last statement is assembled from three GetString2 parts, with the middle part
            ' passed through AppHelper.EscapeQuotes before it is joined between the other two.
            statements.Add(CallerVerifier.GetString2(-1144432760) & AppHelper.EscapeQuotes(CallerVerifier.GetString2(-1144432823)) & CallerVerifier.GetString2(-1144432855))
            progressBar.Properties.[Step] = 1
            progressBar.Properties.PercentView = True
            ' With 115 statements and Step 1, each completed statement adds about 0.87 percent, so
            ' the bar reaches 100 percent only after this last entry.
            progressBar.Properties.Maximum = statements.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            ' All 115 statements run between this call and the matching one after the loop.
            comApp.ToggleTransaction()

            For index = 0 To statements.Count - 1
                comApp.Open(statements.Item(index), , 128)

                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next

            comApp.ToggleTransaction()

            If showMessages = True Then
                ' Unlike the other two ComApplication functions, this one closes the splash form
                ' only when showMessages is True. When it is False, the splash form is left for
                ' the caller to close.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' The success value comes from its own GetString2 key, different from those of the
            ' upgrade and patch runs.
            Return CallerVerifier.GetString2(-1144471911)
        Catch ex As Exception
            ' Save is called before any UI work. Statements completed before the exception are not
            ' undone here.
            comApp.Save()

            If showMessages = True Then
                ' The splash form is closed only when messages are enabled. The inner check
                ' repeats the outer condition, so the error box appears exactly when showMessages
                ' is True.
                SplashScreenManager.CloseForm(False)

                If showMessages = True Then
                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

            Return String.Empty
        Finally
            ' Close and the closing WriteRegistryFlag call run on every exit path, matching the
            ' other ComApplication functions.
            comApp.Close()
            AppHelper.WriteRegistryFlag(15000, 0, False)
        End Try
    End Function

End Module
