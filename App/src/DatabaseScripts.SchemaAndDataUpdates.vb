' Applies fixed batches of SQL commands to a database whose connection string is read from the
' registry under the name passed in, and reports progress on a progress bar the caller supplies.
' ApplySchemaUpdate, ApplyDataUpdate and ApplyStartupScript share one pattern: resolve the
' connection string, run a preliminary query, open a SqlConnection, begin one transaction, build
' an ordered list of command texts, run them one by one while stepping the bar, then either commit
' or roll back and report the first error. ApplySchemaUpdate also runs a second batch built by
' AddCleanupStatements, and in that batch a failing command is skipped rather than aborting the
' run. Each function returns a fixed success string from CallerVerifier.GetString2, or
' String.Empty on any handled failure. Message boxes appear only when the second argument is True.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraLayout.Utils
Imports System.Drawing.Drawing2D
Imports System.Web
Partial Module DatabaseScripts
    ''' <summary>
    ''' Runs the schema batch against the database named by aa, then the cleanup batch from
    ''' AddCleanupStatements. [as] decides whether errors are shown in message boxes. by shows
    ''' progress for each batch in turn. [do] appends five extra statements to the first batch.
    ''' Returns GetString2(-1144472063) once both loops finish. Returns String.Empty if the
    ''' connection cannot be opened or any statement of the first batch throws; in that case the
    ''' first batch is rolled back.
    ''' </summary>
    Public Function ApplySchemaUpdate(ByVal aa As String, ByVal [as] As Boolean, ByVal by As DevExpress.XtraEditors.ProgressBarControl, ByVal [do] As Boolean) As String
        Dim ar As String
        ' The connection string comes from DataAccess.ReadConnectionFromRegistry keyed by aa, and
        ' the same string is reused for the preliminary query and for the SqlConnection below.
        ' This call and the next sit outside the Try, so an exception from either reaches the
        ' caller instead of producing String.Empty.
        ar = DataAccess.ReadConnectionFromRegistry(aa, 10, String.Empty)
        ' Runs a query built around aa through the connection string just read. It runs before
        ' this method opens its own connection and before BeginTransaction, so the Rollback
        ' further down cannot undo it.
        DataAccess.QueryStringWithConnectionString(CallerVerifier.GetString2(-1144185721) & aa & CallerVerifier.GetString2(-1144649016), ar, True)

        Dim baglanti As New SqlConnection(ar)
        Dim komut As New SqlCommand
        ' Holds the text of the statement being executed so the error handler can show which one
        ' failed. It stays empty if the failure happens before the first statement runs.
        Dim site As String = String.Empty
        Try
            ' SqlConnection.Open throws when it cannot connect, so that failure normally lands in
            ' the outer Catch. The State check that follows is a second guard: it returns
            ' String.Empty and shows a message only when [as] is True.
            If baglanti.State = ConnectionState.Closed Then
                baglanti.Open()
            End If
            If baglanti.State = ConnectionState.Closed Then
                ' The text passed to TranslationModule.Translate already has aa appended, so the
                ' translation is looked up on the combined string.
                If [as] = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & aa), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Stop)
                Return String.Empty
            End If
            Dim transaction As SqlTransaction
            ' One transaction covers every statement of the first batch. Either all of them take
            ' effect at Commit, or none do after Rollback.
            transaction = baglanti.BeginTransaction
            ' CommandTimeout is in seconds. 1800 gives each single statement up to 30 minutes
            ' before SqlCommand raises a timeout, which then takes the Rollback path like any
            ' other error.
            komut.CommandTimeout = 1800
            komut.Connection = baglanti
            komut.Transaction = transaction
            Dim i As Integer
            Dim ii As Integer

            ' Statements run strictly in list order on one connection, so a statement that needs
            ' an object created by another must be added after it. Moving entries changes
            ' behaviour. Up to and including the entry before the optional block, the list holds
            ' 45 fixed entries.
            Dim liste As New List(Of String)
            liste.Add(CallerVerifier.GetString2(-1144587654))
            liste.Add(CallerVerifier.GetString2(-1144587727))
            liste.Add(CallerVerifier.GetString2(-1144587317))
            liste.Add(CallerVerifier.GetString2(-1144587055))
            liste.Add(CallerVerifier.GetString2(-1144586822))
            liste.Add(CallerVerifier.GetString2(-1144586621))
            liste.Add(CallerVerifier.GetString2(-1144407142))
            liste.Add(CallerVerifier.GetString2(-1144407212))
            liste.Add(CallerVerifier.GetString2(-1144586722))
            liste.Add(CallerVerifier.GetString2(-1144586475))
            liste.Add(CallerVerifier.GetString2(-1144602163))
            liste.Add(CallerVerifier.GetString2(-1144602225))
            liste.Add(CallerVerifier.GetString2(-1144602256))
            liste.Add(CallerVerifier.GetString2(-1144602332))
            liste.Add(CallerVerifier.GetString2(-1144406095))
            liste.Add(CallerVerifier.GetString2(-1144601975))
            liste.Add(CallerVerifier.GetString2(-1144601995))
            liste.Add(CallerVerifier.GetString2(-1144601609))
            liste.Add(CallerVerifier.GetString2(-1144601666))
            liste.Add(CallerVerifier.GetString2(-1144601760))
            liste.Add(CallerVerifier.GetString2(-1144422365))
            liste.Add(CallerVerifier.GetString2(-1144601808))
            liste.Add(CallerVerifier.GetString2(-1144601345))
            liste.Add(CallerVerifier.GetString2(-1144601598))
            liste.Add(CallerVerifier.GetString2(-1144601137))
            ' BuildLogEntry's result is converted with CStr and executed as an ordinary command
            ' text, so whatever it returns is run as a complete statement. Every BuildLogEntry
            ' call in this file passes GetString2(-1144101327) as its fifth argument and True as
            ' its last.
            liste.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144421866), CallerVerifier.GetString2(-1144421408), CallerVerifier.GetString2(-1144421414), CallerVerifier.GetString2(-1144101327), True, True, True)))
            liste.Add(CallerVerifier.GetString2(-1144600851))
            liste.Add(CallerVerifier.GetString2(-1144600915))
            liste.Add(CallerVerifier.GetString2(-1144600991))
            liste.Add(CallerVerifier.GetString2(-1144601049))
            liste.Add(CallerVerifier.GetString2(-1144600635))
            liste.Add(CallerVerifier.GetString2(-1144421353))
            liste.Add(CallerVerifier.GetString2(-1144421047))
            liste.Add(CallerVerifier.GetString2(-1144600826))
            liste.Add(CallerVerifier.GetString2(-1144600452))
            liste.Add(CallerVerifier.GetString2(-1144420148))
            liste.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144463751), CallerVerifier.GetString2(-1144600284), CallerVerifier.GetString2(-1144464847), CallerVerifier.GetString2(-1144101327), True, False, True)))
            liste.Add(CallerVerifier.GetString2(-1144600302))
            liste.Add(CallerVerifier.GetString2(-1144419927))
            liste.Add(CallerVerifier.GetString2(-1144419947))
            liste.Add(CallerVerifier.GetString2(-1144599970))
            liste.Add(CallerVerifier.GetString2(-1144599786))
            liste.Add(CallerVerifier.GetString2(-1144599416))
            liste.Add(CallerVerifier.GetString2(-1144419513))
            liste.Add(CallerVerifier.GetString2(-1144599464))
            ' When [do] is True, five more entries are appended, bringing the list to 50 before
            ' the settings entry. When it is False, the list stays at 45.
            If [do] = True Then
                liste.Add(CallerVerifier.GetString2(-1144599529))
                liste.Add(CallerVerifier.GetString2(-1144599141))
                liste.Add(CallerVerifier.GetString2(-1144599256))
                liste.Add(CallerVerifier.GetString2(-1144598824))
                liste.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144588469), CallerVerifier.GetString2(-1144598907), CallerVerifier.GetString2(-1144598933), CallerVerifier.GetString2(-1144409115), CallerVerifier.GetString2(-1144101327), True, False, True)))
            End If
            ' Serialization happens before any statement runs. An exception here goes to the outer
            ' Catch while no command has executed yet, and String.Empty is returned.
            Dim cok As String = SerializeProviderSettings()
            Dim so As String = CStr(SerializeAdSettings())
            ' Each serialized value passes through AppHelper.EscapeQuotes and is then joined
            ' between three fixed fragments into one command. Because it is added last, it runs
            ' only if every earlier entry succeeded: the first failing statement throws out of the
            ' loop.
            liste.Add(CallerVerifier.GetString2(-1144419253) & AppHelper.EscapeQuotes(cok) & CallerVerifier.GetString2(-1144418851) & AppHelper.EscapeQuotes(so) & CallerVerifier.GetString2(-1144418884))

            ' The bar is rescaled to the statement count with a step of 1, so each executed
            ' statement moves it by one unit. Example: with [do] True the list has 51 entries, and
            ' after 17 of them the bar shows 17 of 51, about 33 percent. With [do] False the
            ' maximum is 46.
            by.Properties.Step = 1
            by.Properties.PercentView = True
            by.Properties.Maximum = liste.Count
            by.Properties.Minimum = 0
            by.EditValue = 0
            Try
                For i = 0 To liste.Count - 1
                    site = liste(i)
                    ' komut is reused for every statement and only CommandText changes. The
                    ' connection, transaction and timeout set above therefore apply to each entry.
                    komut.CommandText = liste(i)
                    komut.ExecuteNonQuery()
                    ' Application.DoEvents lets the window process pending messages between
                    ' statements, so the bar repaints while the loop runs on the calling thread.
                    ' PerformStep and Update then advance and redraw it at once.
                    Application.DoEvents()
                    by.PerformStep()
                    by.Update()
                Next
                ' Reached only when every statement succeeded. Any exception from ExecuteNonQuery
                ' skips the remaining entries and jumps to the Catch, which rolls back the whole
                ' batch.
                transaction.Commit()

                ' The same list object is cleared and then handed to AddCleanupStatements, which
                ' only appends. Clearing it first is what stops first-batch statements from
                ' running a second time.
                liste.Clear()
                AddCleanupStatements(liste)

                ' The bar is reset to zero and rescaled for the second batch, which holds the 89
                ' entries supplied by AddCleanupStatements.
                by.Properties.Step = 1
                by.Properties.PercentView = True
                by.Properties.Maximum = liste.Count
                by.Properties.Minimum = 0
                by.EditValue = 0
                For ii = 0 To liste.Count - 1
                    site = liste(ii)
                    komut.CommandText = liste(ii)
                    ' Each cleanup statement's exception is swallowed on its own. A failing entry
                    ' does not stop the loop and does not reach the outer Catch and Rollback, and
                    ' the bar still advances for it.
                    Try
                        komut.ExecuteNonQuery()
                    Catch
                    End Try
                    Application.DoEvents()
                    by.PerformStep()
                    by.Update()
                Next
                ' Any exception raised by this Commit is discarded, so the method goes on to
                ' return the success string.
                Try
                    transaction.Commit()
                Catch
                End Try

                ' Returned once the second loop completes, however many cleanup entries failed.
                Return CallerVerifier.GetString2(-1144472063)
            Catch ex As Exception
                transaction.Rollback()
                ' The splash screen is closed whether or not [as] is True. When [as] is True, the
                ' message joins the failing statement, the exception text and the command text,
                ' separated by the same GetString2 string.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                If [as] = True Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(site & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString & CallerVerifier.GetString2(-1144108132) & komut.CommandText)
                End If
                Return String.Empty
            Finally
                baglanti.Close()
            End Try
        Catch hata As Exception
            If [as] = True Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(hata.Message.ToString)
            End If
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Follows the same resolve, open and transact pattern as ApplySchemaUpdate, but with a single
    ''' batch and no cleanup pass: every statement runs in one transaction that is committed only if
    ''' all succeed. [do] True puts 18 entries ahead of 22 fixed ones, giving 40 in total, or 22
    ''' without them. Here the optional entries run first, whereas in ApplySchemaUpdate they follow
    ''' the fixed ones. Returns GetString2(-1144472033), which differs from the value the other two
    ''' functions return, or String.Empty on failure.
    ''' </summary>
    Public Function ApplyDataUpdate(ByVal aa As String, ByVal [as] As Boolean, ByVal by As DevExpress.XtraEditors.ProgressBarControl, ByVal [do] As Boolean) As String
        Dim ar As String
        ' As in ApplySchemaUpdate, these two calls are outside the Try, so their exceptions reach
        ' the caller directly.
        ar = DataAccess.ReadConnectionFromRegistry(aa, 10, String.Empty)
        DataAccess.QueryStringWithConnectionString(CallerVerifier.GetString2(-1144185721) & aa & CallerVerifier.GetString2(-1144649016), ar, True)

        Dim baglanti As New SqlConnection(ar)
        Dim komut As New SqlCommand
        Dim site As String = String.Empty
        Try
            If baglanti.State = ConnectionState.Closed Then
                baglanti.Open()
            End If
            If baglanti.State = ConnectionState.Closed Then
                If [as] = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & aa), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Stop)
                Return String.Empty
            End If
            Dim transaction As SqlTransaction
            transaction = baglanti.BeginTransaction
            komut.CommandTimeout = 1800
            komut.Connection = baglanti
            komut.Transaction = transaction
            Dim i As Integer
            Dim liste As New List(Of String)
            ' These 18 entries come first in execution order. Moving them after the fixed entries
            ' would change the database state those fixed entries see.
            If [do] = True Then
                liste.Add(CallerVerifier.GetString2(-1144598973))
                liste.Add(CallerVerifier.GetString2(-1144598426))
                liste.Add(CallerVerifier.GetString2(-1144598472))
                liste.Add(CallerVerifier.GetString2(-1144598020))
                liste.Add(CallerVerifier.GetString2(-1144598132))
                ' Every BuildLogEntry call in this block shares the first argument
                ' GetString2(-1144598180). The second and third booleans are False and True
                ' throughout. The calls differ in their middle strings and in the first boolean.
                liste.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144598180), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144598240), CallerVerifier.GetString2(-1144598252), CallerVerifier.GetString2(-1144101327), True, False, True)))
                liste.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144598180), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144597765), CallerVerifier.GetString2(-1144597841), CallerVerifier.GetString2(-1144101327), False, False, True)))
                liste.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144598180), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144597826), CallerVerifier.GetString2(-1144597917), CallerVerifier.GetString2(-1144101327), False, False, True)))
                liste.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144598180), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144597901), CallerVerifier.GetString2(-1144597984), CallerVerifier.GetString2(-1144101327), False, False, True)))
                liste.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144598180), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144597968), CallerVerifier.GetString2(-1144597532), CallerVerifier.GetString2(-1144101327), False, False, True)))
                liste.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144598180), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144597557), CallerVerifier.GetString2(-1144216835), CallerVerifier.GetString2(-1144101327), True, False, True)))
                liste.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144598180), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144597588), CallerVerifier.GetString2(-1144597601), CallerVerifier.GetString2(-1144101327), False, False, True)))
                liste.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144598180), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144597661), CallerVerifier.GetString2(-1144597672), CallerVerifier.GetString2(-1144101327), False, False, True)))
                liste.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144598180), CallerVerifier.GetString2(-1144588418), CallerVerifier.GetString2(-1144597714), CallerVerifier.GetString2(-1144597757), CallerVerifier.GetString2(-1144101327), False, False, True)))
                liste.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144598180), CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144597730), CallerVerifier.GetString2(-1144212385), CallerVerifier.GetString2(-1144101327), True, False, True)))
                liste.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144598180), CallerVerifier.GetString2(-1144447410), CallerVerifier.GetString2(-1144597258), CallerVerifier.GetString2(-1144597316), CallerVerifier.GetString2(-1144101327), True, False, True)))
                liste.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144598180), CallerVerifier.GetString2(-1144447147), CallerVerifier.GetString2(-1144597374), CallerVerifier.GetString2(-1144597432), CallerVerifier.GetString2(-1144101327), True, False, True)))
                liste.Add(CallerVerifier.GetString2(-1144597410))
            End If
            ' The 22 fixed entries start here and always run, after the optional block when it is
            ' present.
            liste.Add(CallerVerifier.GetString2(-1144596997))
            liste.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144470765), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144596901), CallerVerifier.GetString2(-1144456678), CallerVerifier.GetString2(-1144101327), True, True, True)))
            liste.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144470765), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144596954), CallerVerifier.GetString2(-1144279418), CallerVerifier.GetString2(-1144101327), True, True, True)))
            liste.Add(CallerVerifier.GetString2(-1144418334))
            liste.Add(CallerVerifier.GetString2(-1144596961))
            liste.Add(CallerVerifier.GetString2(-1144596548))
            liste.Add(CallerVerifier.GetString2(-1144418150))
            liste.Add(CallerVerifier.GetString2(-1144596274))
            liste.Add(CallerVerifier.GetString2(-1144417880))
            liste.Add(CallerVerifier.GetString2(-1144596402))
            liste.Add(CallerVerifier.GetString2(-1144596475))
            liste.Add(CallerVerifier.GetString2(-1144596014))
            liste.Add(CallerVerifier.GetString2(-1144596093))
            ' String.Format places DataAccess.ExportFolderName into this command text. Apart from
            ' this entry and the BuildLogEntry results, every entry in the list is a fixed string.
            liste.Add(String.Format(CallerVerifier.GetString2(-1144596187), DataAccess.ExportFolderName))
            liste.Add(CallerVerifier.GetString2(-1144595742))
            liste.Add(CallerVerifier.GetString2(-1144595865))
            liste.Add(CallerVerifier.GetString2(-1144595967))
            liste.Add(CallerVerifier.GetString2(-1144595517))
            liste.Add(CallerVerifier.GetString2(-1144417072))
            liste.Add(CallerVerifier.GetString2(-1144595615))
            liste.Add(CallerVerifier.GetString2(-1144595704))
            liste.Add(CallerVerifier.GetString2(-1144595236))


            ' With [do] True the bar's Maximum is 40, so each statement is 2.5 percent. With [do]
            ' False the Maximum is 22, about 4.5 percent per statement.
            by.Properties.Step = 1
            by.Properties.PercentView = True
            by.Properties.Maximum = liste.Count
            by.Properties.Minimum = 0
            by.EditValue = 0


            Try
                For i = 0 To liste.Count - 1
                    site = liste(i)
                    komut.CommandText = liste(i)
                    komut.ExecuteNonQuery()
                    Application.DoEvents()
                    by.PerformStep()
                    by.Update()
                Next
                ' Commit runs only after all entries succeed. The first failing statement throws
                ' to the Catch, which rolls back every earlier statement of this call.
                transaction.Commit()
                Return CallerVerifier.GetString2(-1144472033)
            Catch ex As Exception
                ' Reports errors the same way as ApplySchemaUpdate: the splash form is closed
                ' unconditionally, and the message appears only when [as] is True.
                transaction.Rollback()
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                If [as] = True Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(site & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString & CallerVerifier.GetString2(-1144108132) & komut.CommandText)
                End If
                Return String.Empty
            Finally
                baglanti.Close()
            End Try
        Catch haat As Exception
            If [as] = True Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(haat.Message.ToString)
            End If
            Return String.Empty
        End Try
    End Function


    ''' <summary>
    ''' Runs one fixed statement inside a transaction, using the same connection and reporting
    ''' pattern as the two functions above. Returns the same success string as ApplySchemaUpdate, or
    ''' String.Empty on failure.
    ''' </summary>
    Public Function ApplyStartupScript(ByVal aa As String, ByVal [as] As Boolean, ByVal by As DevExpress.XtraEditors.ProgressBarControl, ByVal [do] As Boolean) As String
        Dim ar As String
        ar = DataAccess.ReadConnectionFromRegistry(aa, 10, String.Empty)
        DataAccess.QueryStringWithConnectionString(CallerVerifier.GetString2(-1144185721) & aa & CallerVerifier.GetString2(-1144649016), ar, True)

        Dim baglanti As New SqlConnection(ar)
        Dim komut As New SqlCommand
        Dim site As String = String.Empty
        Try
            If baglanti.State = ConnectionState.Closed Then
                baglanti.Open()
            End If
            If baglanti.State = ConnectionState.Closed Then
                If [as] = True Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & aa), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Stop)
                Return String.Empty
            End If
            Dim transaction As SqlTransaction
            transaction = baglanti.BeginTransaction
            komut.CommandTimeout = 1800
            komut.Connection = baglanti
            komut.Transaction = transaction
            Dim i As Integer
            Dim liste As New List(Of String)
            ' The list holds a single entry, so Maximum is 1 and the bar jumps from 0 to 100
            ' percent once the statement completes. A failure leaves it at 0.
            liste.Add(CallerVerifier.GetString2(-1144595384))
            by.Properties.Step = 1
            by.Properties.PercentView = True
            by.Properties.Maximum = liste.Count
            by.Properties.Minimum = 0
            by.EditValue = 0
            Try
                For i = 0 To liste.Count - 1
                    site = liste(i)
                    komut.CommandText = liste(i)
                    komut.ExecuteNonQuery()
                    Application.DoEvents()
                    by.PerformStep()
                    by.Update()
                Next
                ' If this Commit throws, the Catch below calls Rollback and the method returns
                ' String.Empty.
                transaction.Commit()
                Return CallerVerifier.GetString2(-1144472063)
            Catch ex As Exception
                transaction.Rollback()
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                If [as] = True Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(site & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString & CallerVerifier.GetString2(-1144108132) & komut.CommandText)
                End If
                Return String.Empty
            Finally
                baglanti.Close()
            End Try
        Catch haata As Exception
            If [as] = True Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(haata.Message.ToString)
            End If
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Appends the cleanup batch that ApplySchemaUpdate runs after its first commit: 89 command
    ''' texts, in order, added after any entries already in aa. The list is changed in place, so the
    ''' caller must clear it first if only these statements should run. Because ApplySchemaUpdate
    ''' ignores each entry's failure, every statement here still runs even when an earlier one has
    ''' failed.
    ''' </summary>
    Public Sub AddCleanupStatements(ByRef aa As List(Of String))
        ' The first eight entries are plain fixed texts. BuildLogEntry results first appear in the
        ' group that follows.
        aa.Add(CallerVerifier.GetString2(-1144595427))
        aa.Add(CallerVerifier.GetString2(-1144595072))
        aa.Add(CallerVerifier.GetString2(-1144595113))
        aa.Add(CallerVerifier.GetString2(-1144594747))
        aa.Add(CallerVerifier.GetString2(-1144594897))
        aa.Add(CallerVerifier.GetString2(-1144594464))
        aa.Add(CallerVerifier.GetString2(-1144594536))
        aa.Add(CallerVerifier.GetString2(-1144594676))

        ' From here on, raw statements and BuildLogEntry results interleave. The booleans differ
        ' from call to call, while the fifth argument and the last boolean stay the same.
        aa.Add(CallerVerifier.GetString2(-1144610595))
        aa.Add(CallerVerifier.GetString2(-1144610739))
        aa.Add(CallerVerifier.GetString2(-1144610508))
        aa.Add(CallerVerifier.GetString2(-1144610098))
        aa.Add(CallerVerifier.GetString2(-1144610176))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144588418), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144610214), CallerVerifier.GetString2(-1144610247), CallerVerifier.GetString2(-1144101327), True, False, True)))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144588418), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144610296), CallerVerifier.GetString2(-1144609809), CallerVerifier.GetString2(-1144101327), False, False, True)))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144588418), CallerVerifier.GetString2(-1144609794), CallerVerifier.GetString2(-1144609844), CallerVerifier.GetString2(-1144464422), CallerVerifier.GetString2(-1144101327), True, False, True)))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144588418), CallerVerifier.GetString2(-1144609874), CallerVerifier.GetString2(-1144609869), CallerVerifier.GetString2(-1144609892), CallerVerifier.GetString2(-1144101327), True, False, True)))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144588418), CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144609928), CallerVerifier.GetString2(-1144609980), CallerVerifier.GetString2(-1144101327), True, False, True)))
        aa.Add(CallerVerifier.GetString2(-1144609961))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144588418), CallerVerifier.GetString2(-1144610031), CallerVerifier.GetString2(-1144597757), CallerVerifier.GetString2(-1144101327), False, False, True)))
        aa.Add(CallerVerifier.GetString2(-1144609590))
        aa.Add(CallerVerifier.GetString2(-1144609638))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144212234), CallerVerifier.GetString2(-1144588418), CallerVerifier.GetString2(-1144609721), CallerVerifier.GetString2(-1144597757), CallerVerifier.GetString2(-1144101327), False, False, True)))
        aa.Add(CallerVerifier.GetString2(-1144609733))
        aa.Add(CallerVerifier.GetString2(-1144609295))
        aa.Add(CallerVerifier.GetString2(-1144609037))
        aa.Add(CallerVerifier.GetString2(-1144609135))
        aa.Add(CallerVerifier.GetString2(-1144609195))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144608785), CallerVerifier.GetString2(-1144588418), CallerVerifier.GetString2(-1144608771), CallerVerifier.GetString2(-1144597757), CallerVerifier.GetString2(-1144101327), True, False, True)))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144608785), CallerVerifier.GetString2(-1144608804), CallerVerifier.GetString2(-1144608849), CallerVerifier.GetString2(-1144608893), CallerVerifier.GetString2(-1144101327), True, False, True)))
        aa.Add(CallerVerifier.GetString2(-1144608867))
        aa.Add(CallerVerifier.GetString2(-1144608623))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144608681), CallerVerifier.GetString2(-1144588418), CallerVerifier.GetString2(-1144608730), CallerVerifier.GetString2(-1144597757), CallerVerifier.GetString2(-1144101327), True, True, True)))
        aa.Add(CallerVerifier.GetString2(-1144608762))
        aa.Add(CallerVerifier.GetString2(-1144608488))
        ' A recurring shape starts here: a BuildLogEntry call whose second and fourth arguments
        ' are GetString2(-1144608785) and GetString2(-1144608157). It is often followed by another
        ' call with the same first argument.
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144608082), CallerVerifier.GetString2(-1144608785), CallerVerifier.GetString2(-1144608078), CallerVerifier.GetString2(-1144608157), CallerVerifier.GetString2(-1144101327), True, True, True)))
        aa.Add(CallerVerifier.GetString2(-1144608143))
        aa.Add(CallerVerifier.GetString2(-1144607757))
        aa.Add(CallerVerifier.GetString2(-1144607854))
        aa.Add(CallerVerifier.GetString2(-1144607984))
        aa.Add(CallerVerifier.GetString2(-1144607248))
        aa.Add(CallerVerifier.GetString2(-1144607360))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144607418), CallerVerifier.GetString2(-1144608785), CallerVerifier.GetString2(-1144607445), CallerVerifier.GetString2(-1144608157), CallerVerifier.GetString2(-1144101327), True, True, True)))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144607418), CallerVerifier.GetString2(-1144607483), CallerVerifier.GetString2(-1144607007), CallerVerifier.GetString2(-1144059688), CallerVerifier.GetString2(-1144101327), True, True, True)))
        aa.Add(CallerVerifier.GetString2(-1144607024))
        aa.Add(CallerVerifier.GetString2(-1144606750))
        aa.Add(CallerVerifier.GetString2(-1144606822))
        aa.Add(CallerVerifier.GetString2(-1144606890))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144606956), CallerVerifier.GetString2(-1144608785), CallerVerifier.GetString2(-1144606469), CallerVerifier.GetString2(-1144608157), CallerVerifier.GetString2(-1144101327), True, False, True)))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144606956), CallerVerifier.GetString2(-1144266856), CallerVerifier.GetString2(-1144606505), CallerVerifier.GetString2(-1144451512), CallerVerifier.GetString2(-1144101327), True, False, True)))
        aa.Add(CallerVerifier.GetString2(-1144606538))
        aa.Add(CallerVerifier.GetString2(-1144606704))
        aa.Add(CallerVerifier.GetString2(-1144606275))
        aa.Add(CallerVerifier.GetString2(-1144606397))
        aa.Add(CallerVerifier.GetString2(-1144606001))
        aa.Add(CallerVerifier.GetString2(-1144606129))
        aa.Add(CallerVerifier.GetString2(-1144605768))
        aa.Add(CallerVerifier.GetString2(-1144605887))
        aa.Add(CallerVerifier.GetString2(-1144605933))
        aa.Add(CallerVerifier.GetString2(-1144605483))
        aa.Add(CallerVerifier.GetString2(-1144605603))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144605223), CallerVerifier.GetString2(-1144605267), CallerVerifier.GetString2(-1144605257), CallerVerifier.GetString2(-1144232469), CallerVerifier.GetString2(-1144101327), True, False, True)))
        aa.Add(CallerVerifier.GetString2(-1144605342))
        aa.Add(CallerVerifier.GetString2(-1144605044))
        aa.Add(CallerVerifier.GetString2(-1144605174))
        aa.Add(CallerVerifier.GetString2(-1144604706))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144604830), CallerVerifier.GetString2(-1144608785), CallerVerifier.GetString2(-1144604811), CallerVerifier.GetString2(-1144608157), CallerVerifier.GetString2(-1144101327), True, False, True)))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144604830), CallerVerifier.GetString2(-1144605223), CallerVerifier.GetString2(-1144604891), CallerVerifier.GetString2(-1144604437), CallerVerifier.GetString2(-1144101327), True, False, True)))
        aa.Add(CallerVerifier.GetString2(-1144604423))
        aa.Add(CallerVerifier.GetString2(-1144604224))
        ' The second argument here equals the first argument of the two BuildLogEntry calls a few
        ' entries above, and both the second and third booleans are True.
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144604292), CallerVerifier.GetString2(-1144604830), CallerVerifier.GetString2(-1144604327), CallerVerifier.GetString2(-1144604390), CallerVerifier.GetString2(-1144101327), True, True, True)))
        aa.Add(CallerVerifier.GetString2(-1144603934))
        aa.Add(CallerVerifier.GetString2(-1144604124))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144603702), CallerVerifier.GetString2(-1144608785), CallerVerifier.GetString2(-1144603682), CallerVerifier.GetString2(-1144608157), CallerVerifier.GetString2(-1144101327), True, False, True)))
        aa.Add(CallerVerifier.GetString2(-1144603761))
        aa.Add(CallerVerifier.GetString2(-1144603433))
        aa.Add(CallerVerifier.GetString2(-1144603589))
        aa.Add(CallerVerifier.GetString2(-1144603183))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144603325), CallerVerifier.GetString2(-1144608785), CallerVerifier.GetString2(-1144603357), CallerVerifier.GetString2(-1144608157), CallerVerifier.GetString2(-1144101327), True, True, True)))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144603325), CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144602904), CallerVerifier.GetString2(-1144287029), CallerVerifier.GetString2(-1144101327), True, False, True)))
        aa.Add(CallerVerifier.GetString2(-1144602974))
        aa.Add(CallerVerifier.GetString2(-1144602636))
        aa.Add(CallerVerifier.GetString2(-1144602812))
        aa.Add(CallerVerifier.GetString2(-1144618754))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144618860), CallerVerifier.GetString2(-1144608785), CallerVerifier.GetString2(-1144618890), CallerVerifier.GetString2(-1144608157), CallerVerifier.GetString2(-1144101327), True, True, True)))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144618860), CallerVerifier.GetString2(-1144281412), CallerVerifier.GetString2(-1144618947), CallerVerifier.GetString2(-1144287029), CallerVerifier.GetString2(-1144101327), True, False, True)))
        aa.Add(CallerVerifier.GetString2(-1144618509))
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144618619), CallerVerifier.GetString2(-1144588418), CallerVerifier.GetString2(-1144618641), CallerVerifier.GetString2(-1144597757), CallerVerifier.GetString2(-1144101327), False, False, True)))
        ' The last two entries pass False as the first boolean, as only a few other calls in this
        ' method do. They are the final commands the cleanup pass executes before its Commit.
        aa.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144618619), CallerVerifier.GetString2(-1144213632), CallerVerifier.GetString2(-1144618686), CallerVerifier.GetString2(-1144618703), CallerVerifier.GetString2(-1144101327), False, False, True)))
    End Sub

End Module
