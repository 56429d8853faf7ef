' Holds SQL Server script lists and the routines that run them against a database chosen by name.
' FillScriptList appends a long fixed sequence of script texts to a list the caller supplies,
' while ExecuteUpgradeScripts and ExecuteSeedScripts each build their own short list that mixes
' literal texts with entries produced by BuildLogEntry. Both runners follow the same path: read a
' connection string for the named database, open a connection, start one transaction, run every
' script in list order while stepping a DevExpress progress bar, then commit or roll back as a
' whole. Each returns a string from CallerVerifier.GetString2 on success and String.Empty on every
' failure path, optionally showing message boxes to the user.
Partial Module DatabaseScripts
    ''' <summary>
    ''' Appends script texts to the list the caller passes. It neither clears nor checks the list
    ''' first, so calling it twice, or on a list that already has items, leaves duplicates or
    ''' earlier items in front. The list must already exist because Add is called on it directly.
    ''' The reference itself is never reassigned, so ByRef changes nothing for the caller here.
    ''' </summary>
    Public Sub FillScriptList(ByRef scripts As List(Of String))
        ' Each line resolves one script text through CallerVerifier.GetString2 and adds it at the
        ' end, so the list's order is exactly the order of these lines. A script that needs
        ' objects created by an earlier one has to stay below it.
        scripts.Add(CallerVerifier.GetString2(-1144779837))

        scripts.Add(CallerVerifier.GetString2(-1144779885))

        scripts.Add(CallerVerifier.GetString2(-1144780000))

        scripts.Add(CallerVerifier.GetString2(-1144779524))

        scripts.Add(CallerVerifier.GetString2(-1144779640))

        scripts.Add(CallerVerifier.GetString2(-1144779683))

        scripts.Add(CallerVerifier.GetString2(-1144779287))

        scripts.Add(CallerVerifier.GetString2(-1144779354))

        scripts.Add(CallerVerifier.GetString2(-1144779407))

        scripts.Add(CallerVerifier.GetString2(-1144779518))

        scripts.Add(CallerVerifier.GetString2(-1144779094))

        scripts.Add(CallerVerifier.GetString2(-1144779164))

        scripts.Add(CallerVerifier.GetString2(-1144779216))

        scripts.Add(CallerVerifier.GetString2(-1144778802))

        scripts.Add(CallerVerifier.GetString2(-1144778856))

        scripts.Add(CallerVerifier.GetString2(-1144778924))

        scripts.Add(CallerVerifier.GetString2(-1144778523))

        scripts.Add(CallerVerifier.GetString2(-1144778575))

        scripts.Add(CallerVerifier.GetString2(-1144778675))

        scripts.Add(CallerVerifier.GetString2(-1144778722))

        scripts.Add(CallerVerifier.GetString2(-1144778327))

        scripts.Add(CallerVerifier.GetString2(-1144778395))

        scripts.Add(CallerVerifier.GetString2(-1144778447))

        scripts.Add(CallerVerifier.GetString2(-1144778034))

        scripts.Add(CallerVerifier.GetString2(-1144778108))

        scripts.Add(CallerVerifier.GetString2(-1144778160))

        scripts.Add(CallerVerifier.GetString2(-1144777747))

        scripts.Add(CallerVerifier.GetString2(-1144777855))

        scripts.Add(CallerVerifier.GetString2(-1144777948))

        scripts.Add(CallerVerifier.GetString2(-1144777535))

        scripts.Add(CallerVerifier.GetString2(-1144777572))

        scripts.Add(CallerVerifier.GetString2(-1144777694))

        scripts.Add(CallerVerifier.GetString2(-1144777217))

        scripts.Add(CallerVerifier.GetString2(-1144777316))

        scripts.Add(CallerVerifier.GetString2(-1144777434))

        scripts.Add(CallerVerifier.GetString2(-1144776975))

        scripts.Add(CallerVerifier.GetString2(-1144777088))

        scripts.Add(CallerVerifier.GetString2(-1144777124))

        scripts.Add(CallerVerifier.GetString2(-1144776721))

        scripts.Add(CallerVerifier.GetString2(-1144776774))

        scripts.Add(CallerVerifier.GetString2(-1144776841))

        scripts.Add(CallerVerifier.GetString2(-1144776960))

        scripts.Add(CallerVerifier.GetString2(-1144776491))

        scripts.Add(CallerVerifier.GetString2(-1144776592))

        scripts.Add(CallerVerifier.GetString2(-1144776689))

        scripts.Add(CallerVerifier.GetString2(-1144776251))

        scripts.Add(CallerVerifier.GetString2(-1144776301))

        scripts.Add(CallerVerifier.GetString2(-1144776410))

        scripts.Add(CallerVerifier.GetString2(-1144775998))

        scripts.Add(CallerVerifier.GetString2(-1144776035))

        scripts.Add(CallerVerifier.GetString2(-1144776151))

        scripts.Add(CallerVerifier.GetString2(-1144775705))

        scripts.Add(CallerVerifier.GetString2(-1144775804))

        scripts.Add(CallerVerifier.GetString2(-1144775893))

        scripts.Add(CallerVerifier.GetString2(-1144775452))

        scripts.Add(CallerVerifier.GetString2(-1144775589))

        scripts.Add(CallerVerifier.GetString2(-1144775657))

        scripts.Add(CallerVerifier.GetString2(-1144775250))

        scripts.Add(CallerVerifier.GetString2(-1144775373))

        scripts.Add(CallerVerifier.GetString2(-1144774968))

        scripts.Add(CallerVerifier.GetString2(-1144775011))

        scripts.Add(CallerVerifier.GetString2(-1144775127))

        scripts.Add(CallerVerifier.GetString2(-1144774684))

        scripts.Add(CallerVerifier.GetString2(-1144774729))

        scripts.Add(CallerVerifier.GetString2(-1144774824))

        scripts.Add(CallerVerifier.GetString2(-1144774892))

        scripts.Add(CallerVerifier.GetString2(-1144725342))

        scripts.Add(CallerVerifier.GetString2(-1144725390))

        scripts.Add(CallerVerifier.GetString2(-1144725500))

        scripts.Add(CallerVerifier.GetString2(-1144725040))

        scripts.Add(CallerVerifier.GetString2(-1144725140))

        scripts.Add(CallerVerifier.GetString2(-1144725185))

        scripts.Add(CallerVerifier.GetString2(-1144724769))

        scripts.Add(CallerVerifier.GetString2(-1144724883))

        scripts.Add(CallerVerifier.GetString2(-1144724956))

        scripts.Add(CallerVerifier.GetString2(-1144724496))

        scripts.Add(CallerVerifier.GetString2(-1144724595))

        scripts.Add(CallerVerifier.GetString2(-1144724653))

        scripts.Add(CallerVerifier.GetString2(-1144724250))

        scripts.Add(CallerVerifier.GetString2(-1144724346))

        scripts.Add(CallerVerifier.GetString2(-1144724388))

        scripts.Add(CallerVerifier.GetString2(-1144723991))

        scripts.Add(CallerVerifier.GetString2(-1144724059))

        scripts.Add(CallerVerifier.GetString2(-1144724111))

        scripts.Add(CallerVerifier.GetString2(-1144724209))

        scripts.Add(CallerVerifier.GetString2(-1144723751))

        scripts.Add(CallerVerifier.GetString2(-1144723818))

        scripts.Add(CallerVerifier.GetString2(-1144723936))

        scripts.Add(CallerVerifier.GetString2(-1144723460))

        scripts.Add(CallerVerifier.GetString2(-1144723571))

        scripts.Add(CallerVerifier.GetString2(-1144723644))

        scripts.Add(CallerVerifier.GetString2(-1144723690))

        scripts.Add(CallerVerifier.GetString2(-1144723295))

        scripts.Add(CallerVerifier.GetString2(-1144723330))

        scripts.Add(CallerVerifier.GetString2(-1144723444))

        scripts.Add(CallerVerifier.GetString2(-1144722983))

        scripts.Add(CallerVerifier.GetString2(-1144723049))

        scripts.Add(CallerVerifier.GetString2(-1144723191))

        scripts.Add(CallerVerifier.GetString2(-1144722769))

        scripts.Add(CallerVerifier.GetString2(-1144722822))

        scripts.Add(CallerVerifier.GetString2(-1144722892))

        scripts.Add(CallerVerifier.GetString2(-1144722496))

        scripts.Add(CallerVerifier.GetString2(-1144722532))

        scripts.Add(CallerVerifier.GetString2(-1144722646))

        scripts.Add(CallerVerifier.GetString2(-1144722204))

        scripts.Add(CallerVerifier.GetString2(-1144722297))

        scripts.Add(CallerVerifier.GetString2(-1144722338))

        scripts.Add(CallerVerifier.GetString2(-1144721942))

        scripts.Add(CallerVerifier.GetString2(-1144721990))

        scripts.Add(CallerVerifier.GetString2(-1144722057))

        scripts.Add(CallerVerifier.GetString2(-1144722163))

        scripts.Add(CallerVerifier.GetString2(-1144721703))

        scripts.Add(CallerVerifier.GetString2(-1144721769))

        scripts.Add(CallerVerifier.GetString2(-1144721876))

        scripts.Add(CallerVerifier.GetString2(-1144721415))

        scripts.Add(CallerVerifier.GetString2(-1144721526))

        scripts.Add(CallerVerifier.GetString2(-1144721600))

        scripts.Add(CallerVerifier.GetString2(-1144721645))

        scripts.Add(CallerVerifier.GetString2(-1144721269))

        scripts.Add(CallerVerifier.GetString2(-1144721316))

        scripts.Add(CallerVerifier.GetString2(-1144720919))

        scripts.Add(CallerVerifier.GetString2(-1144720966))

        scripts.Add(CallerVerifier.GetString2(-1144721060))

        scripts.Add(CallerVerifier.GetString2(-1144720663))

        scripts.Add(CallerVerifier.GetString2(-1144720731))

        scripts.Add(CallerVerifier.GetString2(-1144720783))

        scripts.Add(CallerVerifier.GetString2(-1144720883))

        scripts.Add(CallerVerifier.GetString2(-1144720421))

        scripts.Add(CallerVerifier.GetString2(-1144720535))

        scripts.Add(CallerVerifier.GetString2(-1144720581))

        scripts.Add(CallerVerifier.GetString2(-1144720140))

        scripts.Add(CallerVerifier.GetString2(-1144720254))

        scripts.Add(CallerVerifier.GetString2(-1144720324))

        scripts.Add(CallerVerifier.GetString2(-1144719923))

        scripts.Add(CallerVerifier.GetString2(-1144719974))

        scripts.Add(CallerVerifier.GetString2(-1144720043))

        scripts.Add(CallerVerifier.GetString2(-1144719648))

        scripts.Add(CallerVerifier.GetString2(-1144719681))

        scripts.Add(CallerVerifier.GetString2(-1144719755))

        scripts.Add(CallerVerifier.GetString2(-1144719848))

        scripts.Add(CallerVerifier.GetString2(-1144719447))

        scripts.Add(CallerVerifier.GetString2(-1144719494))

        scripts.Add(CallerVerifier.GetString2(-1144719564))

        scripts.Add(CallerVerifier.GetString2(-1144719168))

        scripts.Add(CallerVerifier.GetString2(-1144719203))

        scripts.Add(CallerVerifier.GetString2(-1144719311))

        scripts.Add(CallerVerifier.GetString2(-1144718888))

        scripts.Add(CallerVerifier.GetString2(-1144718955))

        scripts.Add(CallerVerifier.GetString2(-1144719072))

        scripts.Add(CallerVerifier.GetString2(-1144718607))

        scripts.Add(CallerVerifier.GetString2(-1144718718))

        scripts.Add(CallerVerifier.GetString2(-1144718754))

        scripts.Add(CallerVerifier.GetString2(-1144718353))

        scripts.Add(CallerVerifier.GetString2(-1144718405))

        scripts.Add(CallerVerifier.GetString2(-1144718473))

        scripts.Add(CallerVerifier.GetString2(-1144718579))

        scripts.Add(CallerVerifier.GetString2(-1144718117))

        scripts.Add(CallerVerifier.GetString2(-1144718229))

        scripts.Add(CallerVerifier.GetString2(-1144718279))

        scripts.Add(CallerVerifier.GetString2(-1144717879))

        scripts.Add(CallerVerifier.GetString2(-1144717925))

        scripts.Add(CallerVerifier.GetString2(-1144717999))

        scripts.Add(CallerVerifier.GetString2(-1144717587))

        scripts.Add(CallerVerifier.GetString2(-1144717660))

        scripts.Add(CallerVerifier.GetString2(-1144717751))

        scripts.Add(CallerVerifier.GetString2(-1144717804))

        scripts.Add(CallerVerifier.GetString2(-1144717407))

        scripts.Add(CallerVerifier.GetString2(-1144717448))

        scripts.Add(CallerVerifier.GetString2(-1144717557))

        scripts.Add(CallerVerifier.GetString2(-1144733503))

        scripts.Add(CallerVerifier.GetString2(-1144733591))

        scripts.Add(CallerVerifier.GetString2(-1144733658))

        scripts.Add(CallerVerifier.GetString2(-1144733239))

        scripts.Add(CallerVerifier.GetString2(-1144733308))

        scripts.Add(CallerVerifier.GetString2(-1144733357))

        scripts.Add(CallerVerifier.GetString2(-1144732957))

        scripts.Add(CallerVerifier.GetString2(-1144732994))

        scripts.Add(CallerVerifier.GetString2(-1144733109))

        scripts.Add(CallerVerifier.GetString2(-1144733178))

        scripts.Add(CallerVerifier.GetString2(-1144732714))

        scripts.Add(CallerVerifier.GetString2(-1144732820))

        scripts.Add(CallerVerifier.GetString2(-1144732872))

        scripts.Add(CallerVerifier.GetString2(-1144732428))

        scripts.Add(CallerVerifier.GetString2(-1144732515))

        scripts.Add(CallerVerifier.GetString2(-1144732630))

        scripts.Add(CallerVerifier.GetString2(-1144732275))

        scripts.Add(CallerVerifier.GetString2(-1144732356))

        scripts.Add(CallerVerifier.GetString2(-1144731942))

        scripts.Add(CallerVerifier.GetString2(-1144732054))

        scripts.Add(CallerVerifier.GetString2(-1144732149))

        scripts.Add(CallerVerifier.GetString2(-1144731691))

        scripts.Add(CallerVerifier.GetString2(-1144731832))

        scripts.Add(CallerVerifier.GetString2(-1144731898))

        scripts.Add(CallerVerifier.GetString2(-1144731433))

        scripts.Add(CallerVerifier.GetString2(-1144731523))

        scripts.Add(CallerVerifier.GetString2(-1144731636))

        scripts.Add(CallerVerifier.GetString2(-1144731176))

        scripts.Add(CallerVerifier.GetString2(-1144731243))

        scripts.Add(CallerVerifier.GetString2(-1144731354))

        scripts.Add(CallerVerifier.GetString2(-1144730891))

        scripts.Add(CallerVerifier.GetString2(-1144731001))

        scripts.Add(CallerVerifier.GetString2(-1144731103))

        scripts.Add(CallerVerifier.GetString2(-1144730628))

        scripts.Add(CallerVerifier.GetString2(-1144730737))

        scripts.Add(CallerVerifier.GetString2(-1144730797))

        scripts.Add(CallerVerifier.GetString2(-1144730385))

        scripts.Add(CallerVerifier.GetString2(-1144730434))

        scripts.Add(CallerVerifier.GetString2(-1144730579))

        scripts.Add(CallerVerifier.GetString2(-1144730115))

        scripts.Add(CallerVerifier.GetString2(-1144730229))

        scripts.Add(CallerVerifier.GetString2(-1144730299))

        scripts.Add(CallerVerifier.GetString2(-1144730349))

        scripts.Add(CallerVerifier.GetString2(-1144729938))

        scripts.Add(CallerVerifier.GetString2(-1144730037))

        scripts.Add(CallerVerifier.GetString2(-1144730107))

        scripts.Add(CallerVerifier.GetString2(-1144729646))

        scripts.Add(CallerVerifier.GetString2(-1144729758))

        scripts.Add(CallerVerifier.GetString2(-1144729847))

        scripts.Add(CallerVerifier.GetString2(-1144729388))

        scripts.Add(CallerVerifier.GetString2(-1144729499))

        scripts.Add(CallerVerifier.GetString2(-1144729596))

        scripts.Add(CallerVerifier.GetString2(-1144729129))

        scripts.Add(CallerVerifier.GetString2(-1144729241))

        scripts.Add(CallerVerifier.GetString2(-1144729282))

        scripts.Add(CallerVerifier.GetString2(-1144728886))

        scripts.Add(CallerVerifier.GetString2(-1144728960))

        scripts.Add(CallerVerifier.GetString2(-1144729048))

        scripts.Add(CallerVerifier.GetString2(-1144728604))

        scripts.Add(CallerVerifier.GetString2(-1144728655))

        scripts.Add(CallerVerifier.GetString2(-1144728768))

        scripts.Add(CallerVerifier.GetString2(-1144728349))

        scripts.Add(CallerVerifier.GetString2(-1144728392))

        scripts.Add(CallerVerifier.GetString2(-1144728459))

        scripts.Add(CallerVerifier.GetString2(-1144728575))

        scripts.Add(CallerVerifier.GetString2(-1144728152))

        scripts.Add(CallerVerifier.GetString2(-1144728195))

        scripts.Add(CallerVerifier.GetString2(-1144728317))

        scripts.Add(CallerVerifier.GetString2(-1144727878))

        scripts.Add(CallerVerifier.GetString2(-1144727946))

        scripts.Add(CallerVerifier.GetString2(-1144728057))

        scripts.Add(CallerVerifier.GetString2(-1144727597))

        scripts.Add(CallerVerifier.GetString2(-1144727691))

        scripts.Add(CallerVerifier.GetString2(-1144727808))

        scripts.Add(CallerVerifier.GetString2(-1144727380))

        scripts.Add(CallerVerifier.GetString2(-1144727477))

        scripts.Add(CallerVerifier.GetString2(-1144727523))

        scripts.Add(CallerVerifier.GetString2(-1144727134))

        scripts.Add(CallerVerifier.GetString2(-1144727176))

        ' This is the last entry added. New entries placed after it keep every existing entry at
        ' its current position.
        scripts.Add(CallerVerifier.GetString2(-1144727243))

    End Sub

    ''' <summary>
    ''' Runs the upgrade list for the named database inside one transaction and reports progress on
    ''' the given bar. It returns a GetString2 string only when every script ran and the commit
    ''' succeeded. It returns String.Empty when the connection stays closed, when a script fails, or
    ''' when any other exception occurs, so failure is signalled by the return value and not by an
    ''' exception. progressBar must not be Nothing, because its properties are set before the loop
    ''' starts.
    ''' </summary>
    Public Function ExecuteUpgradeScripts(databaseName As String, showMessages As Boolean, progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        ' The connection string comes from DataAccess.ReadConnectionFromRegistry keyed by
        ' databaseName, with 10 and String.Empty passed as given. If it yields an unusable string,
        ' the SqlConnection constructor or Open throws and the outer Catch returns String.Empty.
        Dim connectionString As String = DataAccess.ReadConnectionFromRegistry(databaseName, 10, String.Empty)

        ' Declared before the Try blocks so the inner Catch, the Finally and the outer Catch can
        ' all reach the same connection and command.
        Dim connection As New SqlClient.SqlConnection(connectionString)
        Dim command As New SqlClient.SqlCommand
        ' Filled from the loop so the failure message can name the script that broke. If Commit or
        ' the later notification throws instead, it still holds the last script, which had already
        ' run.
        Dim currentScript As String = String.Empty

        Try


            ' Open throws on a bad server, login or database, and that exception goes to the outer
            ' Catch rather than to the check below.
            If connection.State = ConnectionState.Closed Then connection.Open()

            ' Covers an Open that returns without leaving the connection open. The user sees a
            ' translated error that includes databaseName, and String.Empty comes back before any
            ' transaction exists.
            If connection.State = ConnectionState.Closed Then
                If showMessages Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & (databaseName)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If

            ' One transaction covers every script in the list. A failure in, for example, the
            ' fifth script also undoes the first four, leaving the database as it was before the
            ' call.
            Dim transaction As SqlClient.SqlTransaction : transaction = connection.BeginTransaction
            ' CommandTimeout is in seconds, so each single script may run up to 1800 s (30
            ' minutes) before SqlClient aborts it. There is no limit on the loop as a whole.
            command.CommandTimeout = 1800
            command.Connection = connection
            ' The command must carry the transaction, because SqlClient refuses to execute a
            ' command on a connection with a pending local transaction unless that transaction is
            ' assigned to it.
            command.Transaction = transaction

            ' The upgrade list holds four literal script texts followed by two BuildLogEntry
            ' entries, and they run in exactly this order.
            Dim scripts As New List(Of String)
            scripts.Add(CallerVerifier.GetString2(-1144629528))
            scripts.Add(CallerVerifier.GetString2(-1144451647))
            scripts.Add(CallerVerifier.GetString2(-1144629579))
            scripts.Add(CallerVerifier.GetString2(-1144451374))

            ' Both BuildLogEntry calls share their first and fifth arguments. They differ in the
            ' three middle strings and in the second boolean (True here, False in the next call).
            ' The string BuildLogEntry returns is executed as command text, just like the literal
            ' scripts.
            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144451479), CallerVerifier.GetString2(-1144266856), CallerVerifier.GetString2(-1144451483), CallerVerifier.GetString2(-1144451512), CallerVerifier.GetString2(-1144101327), True, True, True))
            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144451479), CallerVerifier.GetString2(-1144451493), CallerVerifier.GetString2(-1144451497), CallerVerifier.GetString2(-1144451526), CallerVerifier.GetString2(-1144101327), True, False, True))


            ' Progress is counted in scripts, not in time. Minimum 0, Maximum equal to the script
            ' count and Step 1 mean the bar reaches 100% after the last script. With the six
            ' entries here, each step adds about 16.7%, so a slow script shows as a long pause at
            ' one value.
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = scripts.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0


            Try
                ' Scripts run one at a time on the same command object. CommandText is replaced on
                ' each pass, while Connection, Transaction and CommandTimeout carry over.
                For i = 0 To scripts.Count - 1
                    ' Recorded before ExecuteNonQuery so that, if execution throws, the Catch can
                    ' still show which script failed.
                    currentScript = scripts(i)
                    command.CommandText = scripts(i)
                    command.ExecuteNonQuery()

                    ' DoEvents lets the window repaint and handle input between scripts while this
                    ' loop holds the UI thread. The UI still does not respond during
                    ' ExecuteNonQuery itself. Update then repaints the bar at once after the step.
                    System.Windows.Forms.Application.DoEvents()
                    progressBar.PerformStep()
                    progressBar.Update()

                Next


                ' Nothing is saved before this point. The commit happens only after every script
                ' has succeeded.
                transaction.Commit()

                ' Runs after the commit and passes DataAccess.ConnectionString, not the local
                ' connection string built for databaseName, together with the same progress bar
                ' and False. It sits inside the inner Try, so an exception here is handled by the
                ' inner Catch.
                SalesReports.NotifyWithProgress(DataAccess.ConnectionString, progressBar, False)

                ' When messages are on, the splash form is closed first so it does not stay open
                ' behind the modal success box. With showMessages False, the splash form is left
                ' as it is on this path.
                If showMessages Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ' Reached only after the commit and the notification have both finished. Every
                ' failure path below returns String.Empty instead.
                Return CallerVerifier.GetString2(-1144471951)

            Catch ex As Exception
                ' Undoes all scripts already run in this call, since they all share the one
                ' transaction.
                transaction.Rollback()
                ' The splash form is closed here whether or not showMessages is set. The CloseForm
                ' inside the If repeats the same call.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                If showMessages Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    ' Joins the failing script, the exception text and the command text with the
                    ' same separator. Because currentScript and CommandText are both set from
                    ' scripts(i) in the loop, a failure inside ExecuteNonQuery shows that script
                    ' text twice.
                    DevExpress.XtraEditors.XtraMessageBox.Show(currentScript & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString & CallerVerifier.GetString2(-1144108132) & command.CommandText)
                End If
                ' The Finally below still runs before this value reaches the caller.
                Return String.Empty
            Finally
                ' Runs after success, after failure and on each Return inside the Try, so the
                ' connection is closed before the result is handed back.
                connection.Close()
            End Try

        Catch ex As Exception
            ' Reached when Open, BeginTransaction, BuildLogEntry or the progress bar setup throws.
            ' Only the raw exception message is shown, untranslated, and the splash form is closed
            ' first.
            If showMessages Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString)
            End If
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Same flow as ExecuteUpgradeScripts but for the seed list below: one transaction, scripts in
    ''' order, one progress step per script, a GetString2 string on success and String.Empty on
    ''' failure. It sets no command timeout, so each script gets SqlCommand's default of 30 seconds.
    ''' It keeps no separate record of the failing script and runs no notification after the commit.
    ''' It also does not close the splash form on success or in the outer Catch.
    ''' </summary>
    Public Function ExecuteSeedScripts(databaseName As String, showMessages As Boolean, progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim connectionString As String = DataAccess.ReadConnectionFromRegistry(databaseName, 10, String.Empty)

        Dim connection As New SqlClient.SqlConnection(connectionString)
        Dim command As New SqlClient.SqlCommand

        Try


            ' As in the upgrade path, a failed Open throws into the outer Catch. The state check
            ' below covers an Open that returns with the connection still closed.
            If connection.State = ConnectionState.Closed Then connection.Open()

            If connection.State = ConnectionState.Closed Then
                If showMessages Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & (databaseName)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If

            Dim transaction As SqlClient.SqlTransaction : transaction = connection.BeginTransaction
            ' Assigning the transaction to the command is required for the same reason as in
            ' ExecuteUpgradeScripts. CommandTimeout is left at its default here.
            command.Connection = connection
            command.Transaction = transaction

            ' The seed list mixes literal scripts with groups of BuildLogEntry calls. Within each
            ' group the calls share their first argument, and the calls with the second boolean
            ' True always come before those with it False.
            Dim scripts As New List(Of String)

            scripts.Add(CallerVerifier.GetString2(-1144726848))
            scripts.Add(CallerVerifier.GetString2(-1144726909))

            scripts.Add(CallerVerifier.GetString2(-1144727012))

            scripts.Add(CallerVerifier.GetString2(-1144726620))


            ' All three calls in this group share their first argument and differ in the middle
            ' strings and the second boolean. Their returned texts run in list order inside the
            ' same transaction as the literal scripts.
            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144726285), CallerVerifier.GetString2(-1144726318), CallerVerifier.GetString2(-1144726342), CallerVerifier.GetString2(-1144726420), CallerVerifier.GetString2(-1144101327), True, True, True))
            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144726285), CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144726413), CallerVerifier.GetString2(-1144506837), CallerVerifier.GetString2(-1144101327), True, True, True))

            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144726285), CallerVerifier.GetString2(-1144726482), CallerVerifier.GetString2(-1144726479), CallerVerifier.GetString2(-1144726042), CallerVerifier.GetString2(-1144101327), True, False, True))
            ' This literal script follows the group's BuildLogEntry entries, so it runs only after
            ' all of them have succeeded.
            scripts.Add(CallerVerifier.GetString2(-1144726025))

            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144726220), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144726250), CallerVerifier.GetString2(-1144216835), CallerVerifier.GetString2(-1144101327), True, True, True))
            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144726220), CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144725811), CallerVerifier.GetString2(-1144506837), CallerVerifier.GetString2(-1144101327), True, True, True))

            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144726220), CallerVerifier.GetString2(-1144726482), CallerVerifier.GetString2(-1144725829), CallerVerifier.GetString2(-1144726042), CallerVerifier.GetString2(-1144101327), True, False, True))
            scripts.Add(CallerVerifier.GetString2(-1144725909))

            ' This group has a single BuildLogEntry call, with True as its second boolean.
            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144725694), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144725716), CallerVerifier.GetString2(-1144216835), CallerVerifier.GetString2(-1144101327), True, True, True))

            scripts.Add(CallerVerifier.GetString2(-1144725733))

            scripts.Add(CallerVerifier.GetString2(-1144741712))
            scripts.Add(CallerVerifier.GetString2(-1144741823))

            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144741620), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144741141), CallerVerifier.GetString2(-1144216835), CallerVerifier.GetString2(-1144101327), True, True, True))

            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144741620), CallerVerifier.GetString2(-1144741169), CallerVerifier.GetString2(-1144741166), CallerVerifier.GetString2(-1144741193), CallerVerifier.GetString2(-1144101327), True, False, True))

            scripts.Add(CallerVerifier.GetString2(-1144741246))

            scripts.Add(CallerVerifier.GetString2(-1144741368))
            scripts.Add(CallerVerifier.GetString2(-1144740935))

            ' The second argument here repeats the key used as the first argument of the previous
            ' group's calls.
            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144740721), CallerVerifier.GetString2(-1144741620), CallerVerifier.GetString2(-1144740754), CallerVerifier.GetString2(-1144740777), CallerVerifier.GetString2(-1144101327), True, True, True))

            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144740721), CallerVerifier.GetString2(-1144740832), CallerVerifier.GetString2(-1144740838), CallerVerifier.GetString2(-1144059688), CallerVerifier.GetString2(-1144101327), True, False, True))
            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144740721), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144740386), CallerVerifier.GetString2(-1144216999), CallerVerifier.GetString2(-1144101327), True, False, True))

            scripts.Add(CallerVerifier.GetString2(-1144740480))

            scripts.Add(CallerVerifier.GetString2(-1144740572))
            scripts.Add(CallerVerifier.GetString2(-1144740160))

            ' Uses the same progress scheme as the upgrade path. With the 27 entries in this list,
            ' each script adds about 3.7% to the bar.
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = scripts.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            Try
                ' Without a currentScript record, only CommandText identifies the failing script.
                ' It still holds that script's text because it is set before ExecuteNonQuery.
                For i = 0 To scripts.Count - 1
                    command.CommandText = scripts(i)
                    command.ExecuteNonQuery()
                    System.Windows.Forms.Application.DoEvents()
                    progressBar.PerformStep()
                    progressBar.Update()
                Next

                ' The seed data becomes permanent only here, after every entry in the list has run
                ' without an exception.
                transaction.Commit()


                ' Unlike the upgrade path, the splash form is not closed before this message, and
                ' no notification call follows the commit.
                If showMessages Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' This success value comes from a different GetString2 key than the one
                ' ExecuteUpgradeScripts returns.
                Return CallerVerifier.GetString2(-1144471913)

            Catch ex As Exception
                ' Discards everything the earlier seed scripts did in this call.
                transaction.Rollback()
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                ' Shows the exception text, a separator and the text of the command that was
                ' running. The splash form has already been closed regardless of showMessages.
                If showMessages Then DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString & CallerVerifier.GetString2(-1144108132) & command.CommandText)
                Return String.Empty
            Finally
                ' Closes the connection on success and failure alike, after the Return value has
                ' been chosen.
                connection.Close()
            End Try

        Catch ex As Exception
            ' Outer failures show the raw exception message and return String.Empty. No splash
            ' form is closed on this path.
            If showMessages Then DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString)
            Return String.Empty
        End Try
    End Function



End Module
