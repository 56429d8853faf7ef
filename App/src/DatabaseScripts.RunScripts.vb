' Both functions apply an ordered batch of SQL Server command texts to the database named by
' databaseName and report progress on a caller-supplied progress bar. Each one reads a connection
' string through DataAccess.ReadConnectionFromRegistry, opens one connection and starts one
' transaction. It then executes every entry of its list in order, stepping the bar after each
' statement. The transaction is committed only when all statements succeed; the first exception
' rolls back everything already run. On success the result is a non-empty string taken from
' CallerVerifier.GetString2, and on any failure it is String.Empty, so callers can tell the
' outcomes apart without catching exceptions.
Imports DevExpress.XtraPrinting.Native
Imports MySql.Data
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Frames
Imports DevExpress.Utils.MVVM
Imports System.Data.SqlClient
Imports Microsoft.Win32

Partial Module DatabaseScripts
    ''' <summary>
    ''' Runs the longer of the two statement lists. showMessages decides whether error and
    ''' completion message boxes appear; failures are reported only through the empty return value
    ''' when it is False. progressBar must refer to a live control, because its properties are set
    ''' before the loop starts. Unlike RunScripts, this function closes the SplashScreenManager form
    ''' on the success path as well as on failure, and does so before committing.
    ''' </summary>
    Function RunScriptsWithSplash(databaseName As String, showMessages As Boolean, progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        ' The connection string and the SqlConnection are created before the Try block, so an
        ' exception from either of these two lines is not caught here and reaches the caller.
        Dim connectionString As String = DataAccess.ReadConnectionFromRegistry(databaseName, 10, String.Empty)
        Dim connection As New SqlConnection(connectionString)
        ' The command starts without a connection or text; both are assigned after the connection
        ' opens, and the same object is reused for every statement.
        Dim command As New SqlCommand
        Try
            ' A newly constructed SqlConnection is closed, so this branch always runs. If Open
            ' throws, control goes to the outer Catch, which shows the message when allowed and
            ' returns String.Empty.
            If connection.State = ConnectionState.Closed Then
                connection.Open()
            End If
            ' If the connection is still not open, no transaction is started. The function reports
            ' the database name when messages are enabled and returns String.Empty.
            If connection.State = ConnectionState.Closed Then
                If showMessages = True Then
                    ' Both the message body, with databaseName appended, and the caption pass
                    ' through TranslationModule.Translate before display.
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & databaseName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Return String.Empty
            Else
                ' One transaction covers the whole list, so the statements apply together or not
                ' at all.
                Dim transaction As SqlTransaction = connection.BeginTransaction()
                ' CommandTimeout is in seconds, so each statement may run for up to 1800 s (30
                ' minutes). The limit applies to each ExecuteNonQuery call separately, not to the
                ' whole batch.
                command.CommandTimeout = 1800
                command.Connection = connection
                ' With a local transaction pending on the connection, SqlClient requires the
                ' command's Transaction to be set; without this line, ExecuteNonQuery would throw
                ' InvalidOperationException.
                command.Transaction = transaction

                ' Entries run strictly in the order they are added, and the list count also
                ' becomes the progress bar's Maximum. Adding or removing entries changes both the
                ' work done and the progress scale.
                Dim listSQL As New List(Of String)

                ' Most entries are command texts used exactly as CallerVerifier.GetString2 returns
                ' them for the given number.
                listSQL.Add(CallerVerifier.GetString2(-1144415850))
                listSQL.Add(CallerVerifier.GetString2(-1144481316))
                listSQL.Add(CallerVerifier.GetString2(-1144415962))
                listSQL.Add(CallerVerifier.GetString2(-1144415500))
                listSQL.Add(CallerVerifier.GetString2(-1144415563))
                listSQL.Add(CallerVerifier.GetString2(-1144481146))
                listSQL.Add(CallerVerifier.GetString2(-1144415736))
                listSQL.Add(CallerVerifier.GetString2(-1144480820))
                listSQL.Add(CallerVerifier.GetString2(-1144415351))
                listSQL.Add(CallerVerifier.GetString2(-1144480999))
                ' Some entries are produced by BuildLogEntry from five strings and three Boolean
                ' flags, and the result is converted to text with CStr. In this function every
                ' such call passes True, True, True.
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144480577), CallerVerifier.GetString2(-1144340747), CallerVerifier.GetString2(-1144480633), CallerVerifier.GetString2(-1144019105), CallerVerifier.GetString2(-1144101327), True, True, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144415474))
                listSQL.Add(CallerVerifier.GetString2(-1144415220))
                listSQL.Add(CallerVerifier.GetString2(-1144479925))
                listSQL.Add(CallerVerifier.GetString2(-1144414712))
                listSQL.Add(CallerVerifier.GetString2(-1144430436))
                listSQL.Add(CallerVerifier.GetString2(-1144414338))
                listSQL.Add(CallerVerifier.GetString2(-1144430178))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144430335), CallerVerifier.GetString2(-1144429854), CallerVerifier.GetString2(-1144429833), CallerVerifier.GetString2(-1144429920), CallerVerifier.GetString2(-1144429920), True, True, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144626986))
                listSQL.Add(CallerVerifier.GetString2(-1144430051))
                listSQL.Add(CallerVerifier.GetString2(-1144627186))
                listSQL.Add(CallerVerifier.GetString2(-1144429807))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144429462), CallerVerifier.GetString2(-1144429491), CallerVerifier.GetString2(-1144429484), CallerVerifier.GetString2(-1144429549), CallerVerifier.GetString2(-1144429549), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144429854), CallerVerifier.GetString2(-1144429491), CallerVerifier.GetString2(-1144429062), CallerVerifier.GetString2(-1144429549), CallerVerifier.GetString2(-1144429549), True, True, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144626832))
                listSQL.Add(CallerVerifier.GetString2(-1144428876))
                listSQL.Add(CallerVerifier.GetString2(-1144626655))
                listSQL.Add(CallerVerifier.GetString2(-1144428736))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144428298), CallerVerifier.GetString2(-1144428336), CallerVerifier.GetString2(-1144428378), CallerVerifier.GetString2(-1144428399), CallerVerifier.GetString2(-1144428399), True, True, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144626422))
                listSQL.Add(CallerVerifier.GetString2(-1144428044))
                listSQL.Add(CallerVerifier.GetString2(-1144626032))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144427835), CallerVerifier.GetString2(-1144257685), CallerVerifier.GetString2(-1144427845), CallerVerifier.GetString2(-1144234065), CallerVerifier.GetString2(-1144234065), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144427835), CallerVerifier.GetString2(-1144427922), CallerVerifier.GetString2(-1144427908), CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1144427983), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144428298), CallerVerifier.GetString2(-1144427922), CallerVerifier.GetString2(-1144428017), CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1144427983), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144430335), CallerVerifier.GetString2(-1144427922), CallerVerifier.GetString2(-1144427526), CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1144427983), True, True, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144625748))
                listSQL.Add(CallerVerifier.GetString2(-1144427753))
                listSQL.Add(CallerVerifier.GetString2(-1144625429))
                listSQL.Add(CallerVerifier.GetString2(-1144427009))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144427149), CallerVerifier.GetString2(-1144427922), CallerVerifier.GetString2(-1144427177), CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1144427983), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144427149), CallerVerifier.GetString2(-1144427260), CallerVerifier.GetString2(-1144426772), CallerVerifier.GetString2(-1144426837), CallerVerifier.GetString2(-1144426837), True, True, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144625608))
                listSQL.Add(CallerVerifier.GetString2(-1144625227))
                listSQL.Add(CallerVerifier.GetString2(-1144624910))
                listSQL.Add(CallerVerifier.GetString2(-1144625060))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144426438), CallerVerifier.GetString2(-1144257401), CallerVerifier.GetString2(-1144426472), CallerVerifier.GetString2(-1144234482), CallerVerifier.GetString2(-1144234482), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144426438), CallerVerifier.GetString2(-1144427922), CallerVerifier.GetString2(-1144426045), CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1144427983), True, True, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144624790))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144257937), CallerVerifier.GetString2(-1144427922), CallerVerifier.GetString2(-1144426239), CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1144427983), True, True, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144624439))
                listSQL.Add(CallerVerifier.GetString2(-1144624578))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144425530), CallerVerifier.GetString2(-1144425561), CallerVerifier.GetString2(-1144425552), CallerVerifier.GetString2(-1144425617), CallerVerifier.GetString2(-1144425617), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144425530), CallerVerifier.GetString2(-1144257107), CallerVerifier.GetString2(-1144425608), CallerVerifier.GetString2(-1144234385), CallerVerifier.GetString2(-1144234385), True, True, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144624246))
                listSQL.Add(CallerVerifier.GetString2(-1144425341))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144425461), CallerVerifier.GetString2(-1144427922), CallerVerifier.GetString2(-1144425456), CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1144427983), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144425461), CallerVerifier.GetString2(-1144429854), CallerVerifier.GetString2(-1144425009), CallerVerifier.GetString2(-1144429920), CallerVerifier.GetString2(-1144429920), True, True, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144623885))
                listSQL.Add(CallerVerifier.GetString2(-1144424798))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144424877), CallerVerifier.GetString2(-1144427922), CallerVerifier.GetString2(-1144424898), CallerVerifier.GetString2(-1144427997), CallerVerifier.GetString2(-1144427983), True, True, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144623629))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144424691), CallerVerifier.GetString2(-1144427260), CallerVerifier.GetString2(-1144424213), CallerVerifier.GetString2(-1144426837), CallerVerifier.GetString2(-1144426837), True, True, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144623389))
                listSQL.Add(CallerVerifier.GetString2(-1144623548))
                listSQL.Add(CallerVerifier.GetString2(-1144423979))
                listSQL.Add(CallerVerifier.GetString2(-1144623143))
                listSQL.Add(CallerVerifier.GetString2(-1144423763))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144423846), CallerVerifier.GetString2(-1144427260), CallerVerifier.GetString2(-1144423902), CallerVerifier.GetString2(-1144426837), CallerVerifier.GetString2(-1144426837), True, True, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144623308))
                listSQL.Add(CallerVerifier.GetString2(-1144423668))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144423233), CallerVerifier.GetString2(-1144427260), CallerVerifier.GetString2(-1144423290), CallerVerifier.GetString2(-1144426837), CallerVerifier.GetString2(-1144426837), True, True, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144623056))
                listSQL.Add(CallerVerifier.GetString2(-1144422916))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144423059), CallerVerifier.GetString2(-1144428336), CallerVerifier.GetString2(-1144423096), CallerVerifier.GetString2(-1144428399), CallerVerifier.GetString2(-1144428399), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144425461), CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144622712), CallerVerifier.GetString2(-1144622751), CallerVerifier.GetString2(-1144101327), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144424877), CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144622736), CallerVerifier.GetString2(-1144622751), CallerVerifier.GetString2(-1144101327), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144424691), CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144622801), CallerVerifier.GetString2(-1144622751), CallerVerifier.GetString2(-1144101327), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144622847), CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144622358), CallerVerifier.GetString2(-1144622751), CallerVerifier.GetString2(-1144101327), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144622385), CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144622378), CallerVerifier.GetString2(-1144622751), CallerVerifier.GetString2(-1144101327), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144423846), CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144622455), CallerVerifier.GetString2(-1144622751), CallerVerifier.GetString2(-1144101327), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144423233), CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144622483), CallerVerifier.GetString2(-1144622751), CallerVerifier.GetString2(-1144101327), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144423059), CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144622528), CallerVerifier.GetString2(-1144622751), CallerVerifier.GetString2(-1144101327), True, True, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144622529))
                listSQL.Add(CallerVerifier.GetString2(-1144622237))
                listSQL.Add(CallerVerifier.GetString2(-1144422487))
                listSQL.Add(CallerVerifier.GetString2(-1144621907))
                listSQL.Add(CallerVerifier.GetString2(-1144622018))
                listSQL.Add(CallerVerifier.GetString2(-1144438288))
                listSQL.Add(CallerVerifier.GetString2(-1144438379))
                listSQL.Add(CallerVerifier.GetString2(-1144438519))
                listSQL.Add(CallerVerifier.GetString2(-1144438110))
                listSQL.Add(CallerVerifier.GetString2(-1144438201))
                listSQL.Add(CallerVerifier.GetString2(-1144437882))
                listSQL.Add(CallerVerifier.GetString2(-1144437539))
                listSQL.Add(CallerVerifier.GetString2(-1144437744))
                listSQL.Add(CallerVerifier.GetString2(-1144437419))
                listSQL.Add(CallerVerifier.GetString2(-1144437031))
                listSQL.Add(CallerVerifier.GetString2(-1144437167))
                listSQL.Add(CallerVerifier.GetString2(-1144436823))
                listSQL.Add(CallerVerifier.GetString2(-1144436498))
                listSQL.Add(CallerVerifier.GetString2(-1144436703))
                listSQL.Add(CallerVerifier.GetString2(-1144436360))
                listSQL.Add(CallerVerifier.GetString2(-1144435996))
                listSQL.Add(CallerVerifier.GetString2(-1144436128))
                listSQL.Add(CallerVerifier.GetString2(-1144435734))
                listSQL.Add(CallerVerifier.GetString2(-1144435963))
                listSQL.Add(CallerVerifier.GetString2(-1144435664))
                listSQL.Add(CallerVerifier.GetString2(-1144435409))
                listSQL.Add(CallerVerifier.GetString2(-1144435052))
                listSQL.Add(CallerVerifier.GetString2(-1144434783))
                listSQL.Add(CallerVerifier.GetString2(-1144434440))
                listSQL.Add(CallerVerifier.GetString2(-1144434635))
                listSQL.Add(CallerVerifier.GetString2(-1144434255))
                listSQL.Add(CallerVerifier.GetString2(-1144434374))
                listSQL.Add(CallerVerifier.GetString2(-1144434016))
                listSQL.Add(CallerVerifier.GetString2(-1144434129))
                listSQL.Add(CallerVerifier.GetString2(-1144433819))
                listSQL.Add(CallerVerifier.GetString2(-1144433483))
                listSQL.Add(CallerVerifier.GetString2(-1144433212))
                listSQL.Add(CallerVerifier.GetString2(-1144621683))
                ' This entry is joined from three pieces, and only the middle one goes through
                ' AppHelper.EscapeQuotes first. It is the only entry in either list built this
                ' way.
                listSQL.Add(CallerVerifier.GetString2(-1144432760) & AppHelper.EscapeQuotes(CallerVerifier.GetString2(-1144432823)) & CallerVerifier.GetString2(-1144621485))

                ' The bar runs from 0 to the number of statements with Step 1, so each executed
                ' statement adds one unit. The list here has 123 entries, so after 41 statements
                ' the bar shows 41/123, about 33%.
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = listSQL.Count
                progressBar.Properties.Minimum = 0
                ' Setting EditValue to 0 resets the bar, so a value left over from an earlier run
                ' does not carry over into this one.
                progressBar.EditValue = 0
                ' Any exception from a statement, from the progress calls or from Commit lands in
                ' the inner Catch, which rolls back the transaction.
                Try
                    For i As Integer = 0 To listSQL.Count - 1
                        ' CommandText is overwritten on each pass. When a statement fails, it
                        ' still holds that statement's text, and the Catch shows that text beside
                        ' the error.
                        command.CommandText = listSQL(i)
                        command.ExecuteNonQuery()
                        ' Application.DoEvents processes pending window messages between
                        ' statements on this UI thread. This lets the bar repaint and the window
                        ' respond, including to user input, while the batch runs.
                        Application.DoEvents()
                        ' PerformStep adds Step (1) to the bar's value, and Update forces an
                        ' immediate repaint instead of waiting for the next paint cycle.
                        progressBar.PerformStep()
                        progressBar.Update()
                    Next

                    ' The splash form is closed before the commit and before the success message,
                    ' so the message box is not hidden behind it.
                    SplashScreenManager.CloseForm(False)
                    ' The commit happens only after every statement has run without an exception;
                    ' a failing commit goes to the Catch below like a failing statement.
                    transaction.Commit()
                    If showMessages = True Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' The success value comes from a different GetString2 number than the one
                    ' returned by RunScripts, so each function returns its own non-empty marker.
                    Return CallerVerifier.GetString2(-1144471911)
                Catch ex As Exception
                    ' Rollback undoes every statement already executed in this run. If Rollback
                    ' itself throws, the Finally still closes the connection, and the outer Catch
                    ' then reports that exception and returns String.Empty.
                    transaction.Rollback()
                    SplashScreenManager.CloseForm(False)
                    If showMessages = True Then
                        ' The error text is shown untranslated and without a caption: the
                        ' exception message, a separator string, then the failing command text.
                        XtraMessageBox.Show(ex.Message.ToString & CallerVerifier.GetString2(-1144108132) & command.CommandText)
                    End If
                    Return String.Empty
                Finally
                    ' The Finally runs on both the success and failure paths, including after the
                    ' Return statements, so the connection is closed whenever the transaction was
                    ' started.
                    connection.Close()
                End Try
            End If
        Catch ex As Exception
            If showMessages = True Then
                XtraMessageBox.Show(ex.Message.ToString)
            End If
            Return String.Empty
        End Try
    End Function


    ''' <summary>
    ''' Uses the same connection, transaction and progress flow as RunScriptsWithSplash but with a
    ''' shorter statement list. The SplashScreenManager form is closed only when a statement fails;
    ''' the success path does not touch it. The success return comes from GetString2(-1144471913).
    ''' </summary>
    Function RunScripts(databaseName As String, showMessages As Boolean, progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim connectionString As String = DataAccess.ReadConnectionFromRegistry(databaseName, 10, String.Empty)
        Dim connection As New SqlConnection(connectionString)
        Dim command As New SqlCommand
        Try
            If connection.State = ConnectionState.Closed Then
                connection.Open()
            End If
            If connection.State = ConnectionState.Closed Then
                If showMessages = True Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & databaseName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Return String.Empty
            Else
                ' As above, a single transaction wraps the whole list. Setting command.Transaction
                ' is required for the commands to run on the connection while the transaction is
                ' open.
                Dim transaction As SqlTransaction = connection.BeginTransaction()
                ' Each statement may run for up to 1800 seconds, with the limit counted per
                ' statement.
                command.CommandTimeout = 1800
                command.Connection = connection
                command.Transaction = transaction

                Dim listSQL As New List(Of String)

                listSQL.Add(CallerVerifier.GetString2(-1144621520))
                listSQL.Add(CallerVerifier.GetString2(-1144432437))
                listSQL.Add(CallerVerifier.GetString2(-1144621061))
                listSQL.Add(CallerVerifier.GetString2(-1144432567))
                listSQL.Add(CallerVerifier.GetString2(-1144621168))
                listSQL.Add(CallerVerifier.GetString2(-1144620861))
                listSQL.Add(CallerVerifier.GetString2(-1144620996))
                listSQL.Add(CallerVerifier.GetString2(-1144620720))
                ' In this list most BuildLogEntry calls pass True, False, True. Consecutive calls
                ' here share the same first argument, GetString2(-1144431460), and differ in the
                ' remaining strings.
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144202415), CallerVerifier.GetString2(-1144431519), CallerVerifier.GetString2(-1144431540), CallerVerifier.GetString2(-1144201412), True, False, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144210360), CallerVerifier.GetString2(-1144431528), CallerVerifier.GetString2(-1144013860), CallerVerifier.GetString2(-1144201412), True, False, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144215063), CallerVerifier.GetString2(-1144431559), CallerVerifier.GetString2(-1144217255), CallerVerifier.GetString2(-1144202982), True, False, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144213312), CallerVerifier.GetString2(-1144431591), CallerVerifier.GetString2(-1144216742), CallerVerifier.GetString2(-1144101327), True, False, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144431107), CallerVerifier.GetString2(-1144216835), CallerVerifier.GetString2(-1144101327), True, False, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144431137), CallerVerifier.GetString2(-1144227774), CallerVerifier.GetString2(-1144101327), True, False, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144431171), CallerVerifier.GetString2(-1144216999), CallerVerifier.GetString2(-1144101327), True, False, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144212234), CallerVerifier.GetString2(-1144431211), CallerVerifier.GetString2(-1144217004), CallerVerifier.GetString2(-1144101327), True, False, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144213632), CallerVerifier.GetString2(-1144431288), CallerVerifier.GetString2(-1144216597), CallerVerifier.GetString2(-1144101327), True, False, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144620079))
                ' These calls pass True, True, True, and this one takes as its second argument the
                ' same string that the calls above use as their first.
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144212402), CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144430644), CallerVerifier.GetString2(-1144211546), CallerVerifier.GetString2(-1144202982), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144212402), CallerVerifier.GetString2(-1144246381), CallerVerifier.GetString2(-1144430675), CallerVerifier.GetString2(-1144212466), CallerVerifier.GetString2(-1144101327), True, True, True)))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144212402), CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144619964), CallerVerifier.GetString2(-1144212385), CallerVerifier.GetString2(-1144101327), True, False, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144619999))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144446748), CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144446732), CallerVerifier.GetString2(-1144211546), CallerVerifier.GetString2(-1144202982), True, True, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144619674))
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144446894), CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144446919), CallerVerifier.GetString2(-1144211546), CallerVerifier.GetString2(-1144202982), True, True, True)))
                ' This is the only BuildLogEntry call in either function whose first flag is
                ' False; here the flags are False, False, True.
                listSQL.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144446894), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144446960), CallerVerifier.GetString2(-1144446526), CallerVerifier.GetString2(-1144101327), False, False, True)))
                listSQL.Add(CallerVerifier.GetString2(-1144446500))
                listSQL.Add(CallerVerifier.GetString2(-1144446649))
                listSQL.Add(CallerVerifier.GetString2(-1144446358))
                listSQL.Add(CallerVerifier.GetString2(-1144446073))
                listSQL.Add(CallerVerifier.GetString2(-1144445824))
                listSQL.Add(CallerVerifier.GetString2(-1144445517))
                listSQL.Add(CallerVerifier.GetString2(-1144445230))
                listSQL.Add(CallerVerifier.GetString2(-1144444979))
                listSQL.Add(CallerVerifier.GetString2(-1144444730))
                listSQL.Add(CallerVerifier.GetString2(-1144444505))
                listSQL.Add(CallerVerifier.GetString2(-1144444220))
                listSQL.Add(CallerVerifier.GetString2(-1144443915))
                listSQL.Add(CallerVerifier.GetString2(-1144444140))
                listSQL.Add(CallerVerifier.GetString2(-1144443895))
                listSQL.Add(CallerVerifier.GetString2(-1144443598))
                listSQL.Add(CallerVerifier.GetString2(-1144443359))
                listSQL.Add(CallerVerifier.GetString2(-1144443098))

                ' The bar scale equals this list's 43 entries, so after 10 statements it shows
                ' 10/43, about 23%.
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = listSQL.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
                Try
                    ' Statements run in list order on the same command object. The first one that
                    ' throws stops the loop, and none after it is executed.
                    For i As Integer = 0 To listSQL.Count - 1
                        command.CommandText = listSQL(i)
                        command.ExecuteNonQuery()
                        ' Pending window messages are handled between statements so the bar can
                        ' repaint while the batch runs on the UI thread.
                        Application.DoEvents()
                        progressBar.PerformStep()
                        progressBar.Update()
                    Next
                    ' The commit follows the last statement directly, with no splash-screen call
                    ' before it.
                    transaction.Commit()
                    If showMessages = True Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    ' A non-empty result signals that every statement ran and the transaction was
                    ' committed.
                    Return CallerVerifier.GetString2(-1144471913)
                Catch ex As Exception
                    ' Rolling back discards all statements already executed in this call, leaving
                    ' the database as it was before the batch.
                    transaction.Rollback()
                    ' On failure the splash form is closed here before any error message is shown.
                    SplashScreenManager.CloseForm(False)
                    If showMessages = True Then
                        ' The message combines the exception text, a separator string and the
                        ' command that was executing when the error occurred.
                        XtraMessageBox.Show(ex.Message.ToString & CallerVerifier.GetString2(-1144108132) & command.CommandText)
                    End If
                    Return String.Empty
                Finally
                    ' Closing in Finally covers the commit path, the rollback path and exceptions
                    ' thrown from the Catch block.
                    connection.Close()
                End Try
            End If
        Catch ex As Exception
            ' Errors from opening the connection, starting the transaction or building the list
            ' are reported here with only the exception message.
            If showMessages = True Then
                XtraMessageBox.Show(ex.Message.ToString)
            End If
            Return String.Empty
        End Try
    End Function

End Module
