''' <summary>
''' Posts stored documents of several kinds: it reads a header row for the given id, refuses when
''' that row's values fail the checks for that kind, and otherwise hands a list of SQL texts to
''' DataAccess2.RunScriptsWithProgressAndSql. The follow-up steps run only when that call returns
''' True. Id lists read before posting are turned into clause text by
''' AppHelper.BuildInClauseFromIntegers for SalesReports and ExportHelper, and most posting paths
''' then record a numeric status through UpdatePostingStatus. The class keeps no state of its own,
''' so calls share data only through the database, DataAccess.Connection, AppHelper.SelectedFilter
''' and FormLauncher.CodeChars. showDialogs and showNotifications choose between message boxes and
''' timed alerts for refusals, but confirmation prompts ignore both flags. Further helpers build one
''' posting-line SQL text with tax arithmetic, put the current time in front of a looked-up
''' three-character code, and mark ids one at a time behind an optional progress bar.
''' </summary>
Public NotInheritable Class PostingService

    ''' <summary>
    ''' Returns True only when the three posting scripts ran and reported success. Every refusal,
    ''' cancelled prompt, failed import or exception returns False. The steps run in a fixed order:
    ''' read the counters, check them, read the two id lists, optionally run an item import, run the
    ''' scripts, then set status 2 and send the notices. The id lists are read before the scripts
    ''' run, so they reflect the data as it was before posting.
    ''' </summary>
    Public Shared Async Function PostAsync(ByVal id As Integer, ByVal showDialogs As Boolean, ByVal showNotifications As Boolean) As Task(Of Boolean)

        Try
            Dim Ids As New List(Of Integer)
            Dim DetailIds As New List(Of Integer)
            Dim Sql As String
            Dim Reader As SqlClient.SqlDataReader
            ' VB initialises these locals to 0. If the query returns no row, all of them stay 0,
            ' and the DocumentId > 0 test below then skips the item lookup and prompt.
            Dim DocumentId, Rejected, Shipped, Received, Damaged, Missing, Reserved, Committed, Pending, Backordered, Allocated, Released As Integer

            Try
                ' The query text is the fixed text from GetString2 with the id appended. An
                ' Integer's ToString yields only digits and an optional minus sign.
                Sql = CallerVerifier.GetString2(-1143766542) + id.ToString
                Reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Sql, True)

                ' Only the first row is read, even if the query returns more than one.
                If Reader.HasRows Then
                    Reader.Read()
                    ' Each column value is converted implicitly to Integer. A DBNull or
                    ' non-numeric value throws here and lands in the catch below, which stops the
                    ' posting.
                    DocumentId = Reader(CallerVerifier.GetString2(-1143412355))
                    Rejected = Reader(CallerVerifier.GetString2(-1143412414))
                    Shipped = Reader(CallerVerifier.GetString2(-1143430922))
                    Received = Reader(CallerVerifier.GetString2(-1143430951))
                    Damaged = Reader(CallerVerifier.GetString2(-1143429402))
                    Missing = Reader(CallerVerifier.GetString2(-1143429426))
                    Reserved = Reader(CallerVerifier.GetString2(-1143408971))
                    Committed = Reader(CallerVerifier.GetString2(-1143408995))
                    Pending = Reader(CallerVerifier.GetString2(-1143409052))
                    Backordered = Reader(CallerVerifier.GetString2(-1143409087))
                    Allocated = Reader(CallerVerifier.GetString2(-1143766295))
                    Released = Reader(CallerVerifier.GetString2(-1143766327))
                End If

                Reader.Close()

            Catch SelectError As Exception
                ' The raw exception message is shown, with 10000 as the alert's duration argument,
                ' before every counter is reset.
                GridHelper.ShowTimedAlert(SelectError.Message.ToString, 10000)
                ' A read error shows an alert, zeroes everything and stops the posting.
                DocumentId = 0
                Rejected = 0
                Shipped = 0
                Received = 0
                Damaged = 0
                Missing = 0
                Reserved = 0
                Committed = 0
                Pending = 0
                Backordered = 0
                Allocated = 0
                Released = 0
                Return False
            End Try

            ' Only these five counters can block the posting. Shipped, Received, Reserved,
            ' Committed, Allocated and Released go only into the SQL texts. For example, Damaged =
            ' 1 with everything else 0 returns False here, while Shipped = 5 with the five
            ' blocking counters at 0 passes.
            If Rejected > 0 Or Damaged > 0 Or Missing > 0 Or Pending > 0 Or Backordered > 0 Then

                ' The same translated text is used for the dialog and the alert, so with both
                ' flags True the user sees it twice. With both False the refusal is silent apart
                ' from the False result.
                If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143766360)),
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                If showNotifications Then GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143766360)), 10000)

                Return False

            End If

            ' DocumentId and six counters are joined in a fixed order with the same separator
            ' text. The query at the next step and the first posting script use the same order, so
            ' all three must change together. The ids read here later go to
            ' SalesReports.SendTextMessage and SendRecordNotice.
            Sql = CallerVerifier.GetString2(-1143766065) + DocumentId.ToString +
                CallerVerifier.GetString2(-1144066343) + Shipped.ToString +
                CallerVerifier.GetString2(-1144066343) + Received.ToString +
                CallerVerifier.GetString2(-1144066343) + Reserved.ToString +
                CallerVerifier.GetString2(-1144066343) + Committed.ToString +
                CallerVerifier.GetString2(-1144066343) + Allocated.ToString +
                CallerVerifier.GetString2(-1144066343) + Released.ToString +
                CallerVerifier.GetString2(-1143766130)
            Ids = DataAccess2.ReadIntList(Sql)

            ' Uses the same argument order as the query above but different surrounding text. The
            ' resulting DetailIds feed only the ExportHelper calls after a successful run.
            Sql = CallerVerifier.GetString2(-1143766124) + DocumentId.ToString +
                CallerVerifier.GetString2(-1144066343) + Shipped.ToString +
                CallerVerifier.GetString2(-1144066343) + Received.ToString +
                CallerVerifier.GetString2(-1144066343) + Reserved.ToString +
                CallerVerifier.GetString2(-1144066343) + Committed.ToString +
                CallerVerifier.GetString2(-1144066343) + Allocated.ToString +
                CallerVerifier.GetString2(-1144066343) + Released.ToString +
                CallerVerifier.GetString2(-1143765817)
            DetailIds = DataAccess2.ReadIntList(Sql)

            ' The item lookup and import prompt apply only when a document id was found. With
            ' DocumentId 0 the scripts still run.
            If DocumentId > 0 Then

                ' Starts empty so that a missing row or a lookup failure before the assignment
                ' leaves the Length test below False, and posting continues without the import
                ' prompt.
                Dim ItemCode As String = String.Empty
                Dim ItemName As String

                Try
                    ' The query text is assembled from two qualified paths built with the same
                    ' second argument, with DocumentId placed before the closing text.
                    Sql = CallerVerifier.GetString2(-1144044582) +
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144102554), CallerVerifier.GetString2(-1144100244)) +
                        CallerVerifier.GetString2(-1144050806) +
                        DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144102524), CallerVerifier.GetString2(-1144100244)) +
                        CallerVerifier.GetString2(-1143420158) + DocumentId.ToString +
                        CallerVerifier.GetString2(-1144100262)
                    Reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, Sql, True)

                    If Reader.HasRows Then
                        Reader.Read()
                        ' Converted implicitly to String. A DBNull here throws and is handled by
                        ' the catch below, which only shows an alert.
                        ItemCode = Reader(CallerVerifier.GetString2(-1144110634))
                        ItemName = Reader(CallerVerifier.GetString2(-1143419659))
                    End If

                    Reader.Close()
                    Reader = Nothing

                Catch LookupError As Exception
                    ' A lookup failure does not stop the posting. If it happens before ItemCode is
                    ' assigned, the import prompt is skipped and the scripts still run.
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + LookupError.Message.ToString, 10000)
                End Try

                Dim Prompt As String = String.Empty

                ' The confirmation below appears only when an item code was read. It is shown
                ' whatever showDialogs is set to.
                If ItemCode.Length > 0 Then

                    Prompt = CallerVerifier.GetString2(-1143419710) + ItemCode + CallerVerifier.GetString2(-1143419833)

                    ' The prompt combines text built around ItemCode with the shared question
                    ' text. The second button is the default, and any answer except Yes, including
                    ' Cancel or closing the box, goes to the Return False below.
                    If DevExpress.XtraEditors.XtraMessageBox.Show(Prompt + CallerVerifier.GetString2(-1144253709), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                        If ItemCode.Length > 0 Then

                            Try
                                ' The import is awaited. True shows a 5000 warning alert and
                                ' continues to the scripts, while False shows a different warning
                                ' and stops the posting before anything is written.
                                If Await DataImporter.ProcessAsync(ItemCode, True, True) Then
                                    GridHelper.ShowWarningAlert(CallerVerifier.GetString2(-1144107980) + ItemCode + CallerVerifier.GetString2(-1144107535), 5000)
                                Else
                                    GridHelper.ShowWarningAlert(CallerVerifier.GetString2(-1143419432) + ItemCode + CallerVerifier.GetString2(-1144107535), 5000)
                                    Return False
                                End If

                            Catch RunError As Exception
                                ' An exception from the import is shown as an alert and stops the
                                ' posting.
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) + RunError.Message.ToString, 10000)
                                Return False
                            End Try

                        End If

                    Else

                        ' No or Cancel on the import prompt ends the posting without running any
                        ' script.
                        Return False

                    End If

                End If

            End If

            ' Three scripts are added in this order: one keyed by the id, one carrying DocumentId
            ' and the six counters in the same order as the id queries above, and another keyed by
            ' the id.
            Dim Notices As New List(Of String)
            Notices.Add(CallerVerifier.GetString2(-1143765826) + id.ToString + CallerVerifier.GetString2(-1144100262))
            Notices.Add(CallerVerifier.GetString2(-1143766010) + DocumentId.ToString +
                CallerVerifier.GetString2(-1144066343) + Shipped.ToString +
                CallerVerifier.GetString2(-1144066343) + Received.ToString +
                CallerVerifier.GetString2(-1144066343) + Reserved.ToString +
                CallerVerifier.GetString2(-1144066343) + Committed.ToString +
                CallerVerifier.GetString2(-1144066343) + Allocated.ToString +
                CallerVerifier.GetString2(-1144066343) + Released.ToString +
                CallerVerifier.GetString2(-1144051193))
            Notices.Add(CallerVerifier.GetString2(-1143765553) + id.ToString + CallerVerifier.GetString2(-1144100262))

            ' All the extra arguments are passed through unchanged. Only a True result leads to
            ' the status update and notices; False falls through to the Return False after this
            ' block.
            If DataAccess2.RunScriptsWithProgressAndSql(AppHost.AppHost.AppHost(), Notices, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then

                ' Status 2 marks this kind of posting. The Boolean result is ignored, so an update
                ' that touches no rows still lets the function return True.
                PostingService.UpdatePostingStatus(id, 2)

                ' ExportPath holds the clause text built from Ids, not a file path, and is reused
                ' below for DetailIds.
                Dim ExportPath As String = AppHelper.BuildInClauseFromIntegers(Ids, CallerVerifier.GetString2(-1144475816))
                ' Passes showDialogs through and False as the third argument. The other posting
                ' functions that send this message, except PostStockIn, pass True there.
                SalesReports.SendTextMessage(ExportPath, showDialogs, False)

                ExportPath = AppHelper.BuildInClauseFromIntegers(DetailIds, CallerVerifier.GetString2(-1144475816))
                ExportHelper.LogMessageEntry(ExportPath, True, True)
                ExportHelper.LogTextMessage(ExportPath, True, True)

                ' Per-record notices are sent only when index 1 of FormLauncher.CodeChars,
                ' converted with CStr, equals the fixed text. The same test appears in PostStockIn
                ' and both bulk transfers.
                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then

                    Dim Index As Integer
                    ' Runs zero times when Ids is empty, so no notice is sent.
                    For Index = 0 To Ids.Count - 1
                        SalesReports.SendRecordNotice(Ids(Index), False)
                    Next

                End If

                ' Success is shown only as a dialog. There is no success alert here even when
                ' showNotifications is True.
                If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143765573)),
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)

                Return True

            End If

            ' Reached only when the script runner returned False.
            Return False

        Catch FatalError As Exception
            ' Catches anything the inner handlers let through, including failures in the notices
            ' after the scripts already ran. In that case the database has been changed but the
            ' result is still False.
            GridHelper.ShowTimedAlert(FatalError.Message.ToString, 10000)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Synchronous, with no confirmation prompt. It checks one status value and four action values
    ''' against 3, runs a single script keyed by the id and sends notices for the linked id. Unlike
    ''' the other posting functions it never calls UpdatePostingStatus.
    ''' </summary>
    Public Shared Function PostStockIn(ByVal id As Integer, ByVal showDialogs As Boolean, ByVal showNotifications As Boolean) As Boolean

        ' Declared outside the outer Try so the read block below can assign it.
        Dim reader As SqlClient.SqlDataReader

        Try
            Dim ids As New List(Of Integer)
            Dim i As Integer
            ' All six values default to 0. A value of 3 in any of them is what blocks the posting
            ' below.
            Dim linkedId, status, supplierAction, costAction, centerAction, amortisationAction As Integer
            Dim scripts As List(Of String)
            Dim inClause As String

            Try
                ' The fixed query text with the id appended, read through the shared connection
                ' string.
                Dim sql As String = CallerVerifier.GetString2(-1143425413) + id.ToString
                reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)

                ' A missing row leaves every value at 0. This passes all three checks below, and
                ' ids then holds a single 0. A read error stops the posting.
                If reader.HasRows Then
                    reader.Read()
                    ' Implicit Integer conversions, so a DBNull in any column throws and is caught
                    ' below as a read error.
                    linkedId = reader(CallerVerifier.GetString2(-1143425211))
                    status = reader(CallerVerifier.GetString2(-1143417505))
                    supplierAction = reader(CallerVerifier.GetString2(-1143429417))
                    costAction = reader(CallerVerifier.GetString2(-1143429441))
                    centerAction = reader(CallerVerifier.GetString2(-1143409105))
                    amortisationAction = reader(CallerVerifier.GetString2(-1143409100))
                End If

                reader.Close()

            Catch ex As Exception
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                Return False
            End Try

            ' Status 3 blocks the posting. For example, status 3 with every action at 0 returns
            ' False here, and the action checks below are never reached.
            If status = 3 Then

                If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143765636)),
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                If showNotifications Then GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143765636)), 10000)

                Return False

            End If

            ' Either of these two actions at 3 gives the same refusal message, so the user is not
            ' told which one caused it.
            If supplierAction = 3 Or costAction = 3 Then

                If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143765413)),
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                If showNotifications Then GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143765413)), 10000)

                Return False

            End If

            ' This check runs only after the two earlier ones passed, so a document with status 3
            ' and centerAction 3 gets only the status message.
            If centerAction = 3 Or amortisationAction = 3 Then

                If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143765204)),
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                If showNotifications Then GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143765204)), 10000)

                Return False

            End If

            ' ids always holds exactly one entry, the linked id as read, including 0 when no row
            ' was found.
            ids.Add(linkedId)

            scripts = New List(Of String)
            ' A single script keyed by the id. It runs only after all three checks passed.
            scripts.Add(CallerVerifier.GetString2(-1143764941) + id.ToString + CallerVerifier.GetString2(-1144100262))

            ' Only on True are the notices sent and the success dialog shown.
            If DataAccess2.RunScriptsWithProgressAndSql(AppHost.AppHost.AppHost(), scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then

                ' The clause text comes from the one-element list built above.
                inClause = AppHelper.BuildInClauseFromIntegers(ids, CallerVerifier.GetString2(-1144475816))

                ' The third argument is False here, as in PostAsync.
                SalesReports.SendTextMessage(inClause, showDialogs, False)

                ' Sends one notice per id, here the single linked id, when index 1 of CodeChars
                ' matches the fixed text.
                If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then

                    For i = 0 To ids.Count - 1
                        SalesReports.SendRecordNotice(ids(i), False)
                    Next

                End If

                ' The success dialog depends only on showDialogs. The function returns True
                ' without recording a status.
                If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143765573)),
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)

                Return True

            Else

                Return False

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Asks for confirmation first, whatever showDialogs is set to. It then resolves a journal id
    ''' and a linked id from the document, reads a rounded amount for the journal, and counts how
    ''' often the linked id is used. A count of exactly 1 posts without further questions. Any other
    ''' count shows a second prompt with the amount and adds a script that carries it. Success
    ''' records status 5.
    ''' </summary>
    Public Shared Function PostWithPriceCheck(ByVal id As Integer, ByVal showDialogs As Boolean, ByVal showNotifications As Boolean) As Boolean

        Dim journalId, linkedId As Integer
        Dim amount As Decimal
        Dim amountFailed As Boolean
        Dim reader As SqlClient.SqlDataReader

        Try
            ' Button2 is the default, and any answer except Yes skips the whole body and reaches
            ' the Return False at the end.
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                Dim sql As String
                Dim scripts As List(Of String)
                Dim ids As New List(Of Integer)

                Try
                    ' The fixed query text with the id appended. Only the first row is used.
                    sql = CallerVerifier.GetString2(-1143412228) + id.ToString
                    reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)

                    If reader.HasRows Then
                        reader.Read()
                        ' Implicit Integer conversions. A DBNull throws and is handled by the
                        ' catch below.
                        journalId = reader(CallerVerifier.GetString2(-1143412355))
                        linkedId = reader(CallerVerifier.GetString2(-1143412414))
                    End If

                    reader.Close()

                Catch exx As Exception
                    ' A read error is not shown. The two ids are reset to 0, so the journalId
                    ' check below reports it as a missing journal.
                    journalId = 0
                    linkedId = 0
                End Try

                ' The journal is checked before the linked id, so when both are 0 only the journal
                ' warning appears.
                If journalId = 0 Then

                    ' The warning appears only as a dialog. With showDialogs False the refusal is
                    ' silent, even if showNotifications is True.
                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143412396)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                If linkedId = 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143412181)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                Try
                    ' The amount is read for the journal, not for the document id.
                    sql = CallerVerifier.GetString2(-1143411834) + journalId.ToString
                    reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)

                    If reader.HasRows Then
                        reader.Read()
                        ' Rounded to two places with midpoints away from zero, e.g. 12.345 becomes
                        ' 12.35 and -12.345 becomes -12.35. With no row amount stays 0. A read
                        ' error is shown and stops the prompted path below.
                        amount = Math.Round(reader(CallerVerifier.GetString2(-1144490887)), 2, MidpointRounding.AwayFromZero)
                    End If

                    reader.Close()

                Catch exc As Exception
                    ' amountFailed matters only on the multi-use path below. With a usage count of
                    ' 1 the posting continues even though the amount read failed.
                    GridHelper.ShowTimedAlert(exc.Message.ToString, 10000)
                    amount = 0
                    amountFailed = True
                End Try

                scripts = New List(Of String)

                ' Counts usage of the linked id through the shared DataAccess.Connection, with 30
                ' passed as the last argument.
                sql = CallerVerifier.GetString2(-1143411922) + linkedId.ToString + CallerVerifier.GetString2(-1144100262)

                Dim inClause As String
                Dim usageCount As Integer = DataAccess.QueryIntOnConnection(sql, DataAccess.Connection, 30)

                ' The same query text is used by the debit and credit note posts. The ids are read
                ' before the scripts run and are used afterwards for SendTextMessage.
                sql = CallerVerifier.GetString2(-1143411474) + linkedId.ToString + CallerVerifier.GetString2(-1144100262)
                ids = DataAccess2.ReadIntList(sql)

                ' A count of exactly 1 takes the simple path. Any other count, including 0, goes
                ' to the confirmed path. For example, a count of 3 shows a prompt that includes 3
                ' and the rounded amount.
                If usageCount = 1 Then

                    ' The first script is the same in both branches. Only the second one differs.
                    scripts.Add(CallerVerifier.GetString2(-1143410964) + id.ToString + CallerVerifier.GetString2(-1144100262))
                    scripts.Add(CallerVerifier.GetString2(-1143411039) + linkedId.ToString + CallerVerifier.GetString2(-1144100262))

                Else

                    ' Stops before the prompt if the amount could not be read, so a zero amount is
                    ' never offered for confirmation.
                    If amountFailed Then Return False

                    ' The message joins four translated parts with the same separator text. The
                    ' first is formatted with usageCount and the second with the amount, passed
                    ' through a fixed format string. Button2 is the default, and anything but Yes
                    ' returns False.
                    If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143411131)), usageCount.ToString) +
                                CallerVerifier.GetString2(-1144108132) +
                                String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143410744)), Format(amount, CallerVerifier.GetString2(-1144186590))) +
                                CallerVerifier.GetString2(-1144108132) +
                                TranslationModule.Translate(CallerVerifier.GetString2(-1143410443)) +
                                CallerVerifier.GetString2(-1144108132) +
                                TranslationModule.Translate(CallerVerifier.GetString2(-1143410664)),
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then

                        Return False

                    End If

                    ' Repeats the first script of the single-use branch.
                    scripts.Add(CallerVerifier.GetString2(-1143410964) + id.ToString + CallerVerifier.GetString2(-1144100262))
                    ' CStr uses the current culture's decimal separator. The text is passed
                    ' through AppHelper.NormalizeDecimalPoint before it is placed between the
                    ' fixed texts together with the linked id.
                    scripts.Add(CallerVerifier.GetString2(-1143410345) + AppHelper.NormalizeDecimalPoint(CStr(amount)) +
                                CallerVerifier.GetString2(-1143410408) + linkedId.ToString + CallerVerifier.GetString2(-1144100262))

                End If

                ' Only a True result leads to the message, the status update and the notice. False
                ' returns False.
                If DataAccess2.RunScriptsWithProgressAndSql(AppHost.AppHost.AppHost(), scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then

                    inClause = AppHelper.BuildInClauseFromIntegers(ids, CallerVerifier.GetString2(-1144475816))

                    ' Third argument True, as in the note, adjustment and bulk transfer posts.
                    SalesReports.SendTextMessage(inClause, showDialogs, True)
                    ' Status 5. The Boolean result is ignored and the function still returns True.
                    UpdatePostingStatus(id, 5)

                    ' After success this function shows only an alert, controlled by
                    ' showNotifications. No success dialog is shown.
                    If showNotifications Then GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143411054)), 5000)

                    Return True

                Else

                    Return False

                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Asks for confirmation, then reads four values for the document. It needs a nonzero headerId
    ''' and a nonzero linkedId, and refuses when noteId is already nonzero. dueId is read but never
    ''' checked. Two scripts are run, one keyed by the id and one by linkedId, and status 7 is
    ''' recorded on success.
    ''' </summary>
    Public Shared Function PostDebitNote(ByVal id As Integer, ByVal showDialogs As Boolean, ByVal showNotifications As Boolean) As Boolean

        Dim headerId, linkedId, noteId As Integer

        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                Dim reader As SqlClient.SqlDataReader
                Dim sql As String
                Dim scripts As List(Of String)
                Dim ids As New List(Of Integer)
                Dim dueId As Integer

                Try
                    ' This read query is shared with PostCreditNote and PostBulkTransferReverse.
                    sql = CallerVerifier.GetString2(-1143859734) + id.ToString
                    reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)

                    If reader.HasRows Then
                        reader.Read()
                        headerId = reader(CallerVerifier.GetString2(-1143430922))
                        dueId = reader(CallerVerifier.GetString2(-1143430951))
                        linkedId = reader(CallerVerifier.GetString2(-1143429402))
                        noteId = reader(CallerVerifier.GetString2(-1143429426))
                    End If

                    reader.Close()

                Catch exx As Exception
                    ' A read error resets three values, and the headerId check below then reports
                    ' it as a missing header. dueId is not reset.
                    headerId = 0
                    linkedId = 0
                    noteId = 0
                End Try

                ' The checks run in this order: header, then linked id, then an existing note, and
                ' only the first failing one is reported.
                If headerId = 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143764543)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                If linkedId = 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143764286)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                ' Here a positive noteId refuses the posting. PostCreditNote refuses the opposite
                ' case, a noteId of 0.
                If noteId > 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143764417)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                ' The ids for the notice come from the linked id and are read before posting.
                sql = CallerVerifier.GetString2(-1143411474) + linkedId.ToString + CallerVerifier.GetString2(-1144100262)
                ids = DataAccess2.ReadIntList(sql)

                scripts = New List(Of String)
                ' The first script text is specific to this kind of note. The second text is
                ' shared with the other note and adjustment posts and with PostWithPriceCheck.
                scripts.Add(CallerVerifier.GetString2(-1143764136) + id.ToString + CallerVerifier.GetString2(-1144100262))
                scripts.Add(CallerVerifier.GetString2(-1143411039) + linkedId.ToString + CallerVerifier.GetString2(-1144100262))

                ' Only a True result sends the message and sets the status. False returns False.
                If DataAccess2.RunScriptsWithProgressAndSql(AppHost.AppHost.AppHost(), scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    Dim inClause As String = AppHelper.BuildInClauseFromIntegers(ids, CallerVerifier.GetString2(-1144475816))

                    SalesReports.SendTextMessage(inClause, showDialogs, True)
                    ' Status 7. The status update comes after the message is sent, so an exception
                    ' in SendTextMessage leaves the status unchanged and the outer catch returns
                    ' False.
                    UpdatePostingStatus(id, 7)

                    ' Success is signalled only by this alert when showNotifications is True.
                    If showNotifications Then GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143411054)), 5000)

                    Return True

                Else

                    Return False

                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Mirrors PostDebitNote but requires dueId, noteId and linkedId all to be nonzero. headerId is
    ''' read but not checked. The id list and the second script are keyed by noteId instead of
    ''' linkedId, and success records status 8.
    ''' </summary>
    Public Shared Function PostCreditNote(ByVal id As Integer, ByVal showDialogs As Boolean, ByVal showNotifications As Boolean) As Boolean

        Dim dueId, linkedId, noteId As Integer

        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                Dim reader As SqlClient.SqlDataReader
                Dim sql As String
                Dim scripts As List(Of String)
                Dim ids As New List(Of Integer)
                Dim headerId As Integer

                Try
                    sql = CallerVerifier.GetString2(-1143859734) + id.ToString
                    reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)

                    If reader.HasRows Then
                        reader.Read()
                        headerId = reader(CallerVerifier.GetString2(-1143430922))
                        dueId = reader(CallerVerifier.GetString2(-1143430951))
                        linkedId = reader(CallerVerifier.GetString2(-1143429402))
                        noteId = reader(CallerVerifier.GetString2(-1143429426))
                    End If

                    reader.Close()

                Catch exx As Exception
                    ' Resetting dueId first means a read error always surfaces as the first
                    ' warning below.
                    dueId = 0
                    linkedId = 0
                    noteId = 0
                End Try

                ' The checks run in this order: dueId, then noteId, then linkedId.
                If dueId = 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143764205)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                ' A noteId of 0 refuses the posting here, the reverse of the debit-note rule.
                If noteId = 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143763946)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                If linkedId = 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143764286)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                ' Unlike the debit note, the ids and the second script use noteId.
                sql = CallerVerifier.GetString2(-1143411474) + noteId.ToString + CallerVerifier.GetString2(-1144100262)
                ids = DataAccess2.ReadIntList(sql)

                scripts = New List(Of String)
                ' The first script text differs from the debit note's. The second text is the
                ' shared one, applied to noteId.
                scripts.Add(CallerVerifier.GetString2(-1143763645) + id.ToString + CallerVerifier.GetString2(-1144100262))
                scripts.Add(CallerVerifier.GetString2(-1143411039) + noteId.ToString + CallerVerifier.GetString2(-1144100262))

                If DataAccess2.RunScriptsWithProgressAndSql(AppHost.AppHost.AppHost(), scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    Dim inClause As String = AppHelper.BuildInClauseFromIntegers(ids, CallerVerifier.GetString2(-1144475816))

                    SalesReports.SendTextMessage(inClause, showDialogs, True)
                    ' Status 8. It is recorded only after SendTextMessage returns without
                    ' throwing.
                    UpdatePostingStatus(id, 8)

                    If showNotifications Then GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143411054)), 5000)

                    Return True

                Else

                    Return False

                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try

        Return False

    End Function

    ''' <summary>
    ''' The same flow as PostDebitNote, but it reads through a different query and different column
    ''' keys, shows its own warning texts for the header and linked checks, and records status 10.
    ''' </summary>
    Public Shared Function PostAdjustmentDebit(ByVal id As Integer, ByVal showDialogs As Boolean, ByVal showNotifications As Boolean) As Boolean

        Dim headerId, linkedId, noteId As Integer

        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                Dim reader As SqlClient.SqlDataReader
                Dim sql As String
                Dim scripts As List(Of String)
                Dim ids As New List(Of Integer)
                Dim dueId As Integer

                Try
                    ' This read query is shared with PostAdjustmentCredit and PostBulkTransfer.
                    sql = CallerVerifier.GetString2(-1143863377) + id.ToString
                    reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)

                    If reader.HasRows Then
                        reader.Read()
                        headerId = reader(CallerVerifier.GetString2(-1143408971))
                        dueId = reader(CallerVerifier.GetString2(-1143408995))
                        linkedId = reader(CallerVerifier.GetString2(-1143409052))
                        noteId = reader(CallerVerifier.GetString2(-1143409087))
                    End If

                    reader.Close()

                Catch exx As Exception
                    ' A read error resets three values, and the header check below reports it.
                    headerId = 0
                    linkedId = 0
                    noteId = 0
                End Try

                If headerId = 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143763705)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                If linkedId = 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143763430)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                ' A positive noteId refuses the posting. The warning text is the same one
                ' PostBulkTransfer uses for this case.
                If noteId > 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143763075)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                ' The ids are keyed by linkedId and read before the scripts.
                sql = CallerVerifier.GetString2(-1143411474) + linkedId.ToString + CallerVerifier.GetString2(-1144100262)
                ids = DataAccess2.ReadIntList(sql)

                scripts = New List(Of String)
                ' The first script is specific to this kind. The second is the shared text applied
                ' to linkedId.
                scripts.Add(CallerVerifier.GetString2(-1143762812) + id.ToString + CallerVerifier.GetString2(-1144100262))
                scripts.Add(CallerVerifier.GetString2(-1143411039) + linkedId.ToString + CallerVerifier.GetString2(-1144100262))

                If DataAccess2.RunScriptsWithProgressAndSql(AppHost.AppHost.AppHost(), scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    Dim inClause As String = AppHelper.BuildInClauseFromIntegers(ids, CallerVerifier.GetString2(-1144475816))

                    SalesReports.SendTextMessage(inClause, showDialogs, True)
                    ' Status 10. The result is ignored.
                    UpdatePostingStatus(id, 10)

                    If showNotifications Then GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143411054)), 5000)

                    Return True

                Else

                    Return False

                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try

        Return False

    End Function

    ''' <summary>
    ''' The same flow as PostCreditNote, reading through the adjustment query. It requires dueId,
    ''' noteId and linkedId to be nonzero, keys the ids and second script by noteId, and records
    ''' status 11.
    ''' </summary>
    Public Shared Function PostAdjustmentCredit(ByVal id As Integer, ByVal showDialogs As Boolean, ByVal showNotifications As Boolean) As Boolean

        Dim dueId, linkedId, noteId As Integer

        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144253709)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                Dim reader As SqlClient.SqlDataReader
                Dim sql As String
                Dim scripts As List(Of String)
                Dim ids As New List(Of Integer)
                Dim headerId As Integer

                Try
                    sql = CallerVerifier.GetString2(-1143863377) + id.ToString
                    reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)

                    If reader.HasRows Then
                        reader.Read()
                        headerId = reader(CallerVerifier.GetString2(-1143408971))
                        dueId = reader(CallerVerifier.GetString2(-1143408995))
                        linkedId = reader(CallerVerifier.GetString2(-1143409052))
                        noteId = reader(CallerVerifier.GetString2(-1143409087))
                    End If

                    reader.Close()

                Catch exx As Exception
                    ' The reset dueId makes the first check below report a read error.
                    dueId = 0
                    linkedId = 0
                    noteId = 0
                End Try

                If dueId = 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143762852)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                ' A noteId of 0 refuses the posting.
                If noteId = 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143762603)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                ' The warning text is shared with PostAdjustmentDebit's linked check.
                If linkedId = 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143763430)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                ' Keyed by noteId, as in the credit note.
                sql = CallerVerifier.GetString2(-1143411474) + noteId.ToString + CallerVerifier.GetString2(-1144100262)
                ids = DataAccess2.ReadIntList(sql)

                scripts = New List(Of String)
                ' The first script is specific to this kind. The second is the shared text applied
                ' to noteId.
                scripts.Add(CallerVerifier.GetString2(-1143762256) + id.ToString + CallerVerifier.GetString2(-1144100262))
                scripts.Add(CallerVerifier.GetString2(-1143411039) + noteId.ToString + CallerVerifier.GetString2(-1144100262))

                If DataAccess2.RunScriptsWithProgressAndSql(AppHost.AppHost.AppHost(), scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                    Dim inClause As String = AppHelper.BuildInClauseFromIntegers(ids, CallerVerifier.GetString2(-1144475816))

                    SalesReports.SendTextMessage(inClause, showDialogs, True)
                    ' Status 11. The result is ignored.
                    UpdatePostingStatus(id, 11)

                    If showNotifications Then GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143411054)), 5000)

                    Return True

                Else

                    Return False

                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Asks its own confirmation question, then requires noteId and linkedId to be 0 and both
    ''' headerId and dueId to be nonzero. It reads two id lists for the header/due pair and runs six
    ''' scripts, three for each side. After sending the message, export logs and optional notices it
    ''' records status 9.
    ''' </summary>
    Public Shared Function PostBulkTransfer(ByVal id As Integer, ByVal showDialogs As Boolean, ByVal showNotifications As Boolean) As Boolean

        Dim headerId, dueId, linkedId, noteId As Integer

        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143762359)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                Dim scripts As List(Of String)
                Dim reader As SqlClient.SqlDataReader
                Dim sql, inClause As String
                Dim ids As New List(Of Integer)
                Dim i As Integer
                Dim detailIds As New List(Of Integer)

                Try
                    ' Uses the adjustment read query, so the column keys match
                    ' PostAdjustmentDebit.
                    sql = CallerVerifier.GetString2(-1143863377) + id.ToString
                    reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)

                    If reader.HasRows Then
                        reader.Read()
                        headerId = reader(CallerVerifier.GetString2(-1143408971))
                        dueId = reader(CallerVerifier.GetString2(-1143408995))
                        linkedId = reader(CallerVerifier.GetString2(-1143409052))
                        noteId = reader(CallerVerifier.GetString2(-1143409087))
                    End If

                    reader.Close()

                Catch exx As Exception
                    ' A read error resets all four values. That passes the note and linked checks
                    ' and is then reported by the header check.
                    headerId = 0
                    dueId = 0
                    linkedId = 0
                    noteId = 0
                End Try

                ' The checks run in this order: note, linked id, header, due. Only the first
                ' failing one is shown.
                If noteId > 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143763075)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                ' Any positive linked id refuses the posting, the opposite of the note and
                ' adjustment posts, which require one.
                If linkedId > 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143761958)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                If headerId = 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143762139)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                If dueId = 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143761878)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                ' The header and due ids are joined with the common separator text. These ids go
                ' to SendTextMessage and the per-record notices.
                sql = CallerVerifier.GetString2(-1143761571) + headerId.ToString + CallerVerifier.GetString2(-1144066343) + dueId.ToString + CallerVerifier.GetString2(-1143761645)
                ids = DataAccess2.ReadIntList(sql)

                ' Same argument order with different text. These ids go only to the two
                ' ExportHelper calls.
                sql = CallerVerifier.GetString2(-1143761153) + headerId.ToString + CallerVerifier.GetString2(-1144066343) + dueId.ToString + CallerVerifier.GetString2(-1143761231)
                detailIds = DataAccess2.ReadIntList(sql)

                scripts = New List(Of String)
                ' The scripts are added in triples. The first of each is keyed by the id, the
                ' second places headerId or dueId twice between fixed texts, and the third is
                ' keyed by the same header or due id.
                scripts.Add(CallerVerifier.GetString2(-1143421730) + id.ToString + CallerVerifier.GetString2(-1144100262))
                scripts.Add(CallerVerifier.GetString2(-1143421807) + headerId.ToString + CallerVerifier.GetString2(-1143421859) + headerId.ToString + CallerVerifier.GetString2(-1144100262))
                scripts.Add(CallerVerifier.GetString2(-1143421920) + headerId.ToString + CallerVerifier.GetString2(-1144100262))
                ' The second triple starts with a different id-keyed text and then repeats the
                ' header texts for dueId.
                scripts.Add(CallerVerifier.GetString2(-1143421929) + id.ToString + CallerVerifier.GetString2(-1144100262))
                scripts.Add(CallerVerifier.GetString2(-1143421807) + dueId.ToString + CallerVerifier.GetString2(-1143421859) + dueId.ToString + CallerVerifier.GetString2(-1144100262))
                scripts.Add(CallerVerifier.GetString2(-1143421920) + dueId.ToString + CallerVerifier.GetString2(-1144100262))

                ' Only a True result leads to the follow-up steps.
                If DataAccess2.RunScriptsWithProgressAndSql(AppHost.AppHost.AppHost(), scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then

                    ' Clause text from the header/due id list, sent with True as the third
                    ' argument.
                    inClause = AppHelper.BuildInClauseFromIntegers(ids, CallerVerifier.GetString2(-1144475816))
                    SalesReports.SendTextMessage(inClause, showDialogs, True)

                    ' The detail clause is written through both ExportHelper calls with the same
                    ' arguments.
                    inClause = AppHelper.BuildInClauseFromIntegers(detailIds, CallerVerifier.GetString2(-1144475816))
                    ExportHelper.LogMessageEntry(inClause, True, True)
                    ExportHelper.LogTextMessage(inClause, True, True)

                    ' Notices for each id are sent only when index 1 of CodeChars matches the
                    ' fixed text.
                    If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then

                        For i = 0 To ids.Count - 1
                            SalesReports.SendRecordNotice(ids(i), False)
                        Next

                    End If

                    ' Unlike the note posts, the status is set last, after every notice. A throw
                    ' in any earlier step leaves status 9 unrecorded and returns False.
                    UpdatePostingStatus(id, 9)

                    ' Success is shown only as an alert when showNotifications is True.
                    If showNotifications Then GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143411054)), 5000)

                    Return True

                Else

                    Return False

                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try

        Return False

    End Function

    ''' <summary>
    ''' The same flow as PostBulkTransfer, with these differences: the confirmation text, the read
    ''' query (shared with the note posts), the warnings for the linked, header and due checks, the
    ''' first script of each triple, and status 6.
    ''' </summary>
    Public Shared Function PostBulkTransferReverse(ByVal id As Integer, ByVal showDialogs As Boolean, ByVal showNotifications As Boolean) As Boolean

        Dim headerId, dueId, linkedId, noteId As Integer

        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143761249)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                Dim scripts As List(Of String)
                Dim reader As SqlClient.SqlDataReader
                Dim sql, inClause As String
                Dim ids As New List(Of Integer)
                Dim i As Integer
                Dim detailIds As New List(Of Integer)

                Try
                    ' Reads through the note query, so the column keys match PostDebitNote rather
                    ' than PostBulkTransfer.
                    sql = CallerVerifier.GetString2(-1143859734) + id.ToString
                    reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)

                    If reader.HasRows Then
                        reader.Read()
                        headerId = reader(CallerVerifier.GetString2(-1143430922))
                        dueId = reader(CallerVerifier.GetString2(-1143430951))
                        linkedId = reader(CallerVerifier.GetString2(-1143429402))
                        noteId = reader(CallerVerifier.GetString2(-1143429426))
                    End If

                    reader.Close()

                Catch exx As Exception
                    ' A read error resets all four values and surfaces as the header warning
                    ' below.
                    headerId = 0
                    dueId = 0
                    linkedId = 0
                    noteId = 0
                End Try

                ' The warning for an existing note is the same one PostDebitNote uses.
                If noteId > 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143764417)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                ' A positive linked id refuses the posting, with a warning text of its own.
                If linkedId > 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143760926)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                If headerId = 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143761067)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                If dueId = 0 Then

                    If showDialogs Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143760826)),
               TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    Return False

                End If

                ' Same id queries as PostBulkTransfer, built from this document's header and due
                ' ids.
                sql = CallerVerifier.GetString2(-1143761571) + headerId.ToString + CallerVerifier.GetString2(-1144066343) + dueId.ToString + CallerVerifier.GetString2(-1143761645)
                ids = DataAccess2.ReadIntList(sql)

                sql = CallerVerifier.GetString2(-1143761153) + headerId.ToString + CallerVerifier.GetString2(-1144066343) + dueId.ToString + CallerVerifier.GetString2(-1143761231)
                detailIds = DataAccess2.ReadIntList(sql)

                scripts = New List(Of String)
                ' The id-keyed scripts differ from PostBulkTransfer's. The header and due scripts
                ' are the same texts.
                scripts.Add(CallerVerifier.GetString2(-1143427162) + id.ToString + CallerVerifier.GetString2(-1144100262))
                scripts.Add(CallerVerifier.GetString2(-1143421807) + headerId.ToString + CallerVerifier.GetString2(-1143421859) + headerId.ToString + CallerVerifier.GetString2(-1144100262))
                scripts.Add(CallerVerifier.GetString2(-1143421920) + headerId.ToString + CallerVerifier.GetString2(-1144100262))
                scripts.Add(CallerVerifier.GetString2(-1143427228) + id.ToString + CallerVerifier.GetString2(-1144100262))
                scripts.Add(CallerVerifier.GetString2(-1143421807) + dueId.ToString + CallerVerifier.GetString2(-1143421859) + dueId.ToString + CallerVerifier.GetString2(-1144100262))
                scripts.Add(CallerVerifier.GetString2(-1143421920) + dueId.ToString + CallerVerifier.GetString2(-1144100262))

                ' Only a True result leads to the follow-up steps.
                If DataAccess2.RunScriptsWithProgressAndSql(AppHost.AppHost.AppHost(), scripts, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then

                    inClause = AppHelper.BuildInClauseFromIntegers(ids, CallerVerifier.GetString2(-1144475816))
                    SalesReports.SendTextMessage(inClause, showDialogs, True)

                    ' The detail clause is written through both ExportHelper calls, as in the
                    ' forward transfer.
                    inClause = AppHelper.BuildInClauseFromIntegers(detailIds, CallerVerifier.GetString2(-1144475816))
                    ExportHelper.LogMessageEntry(inClause, True, True)
                    ExportHelper.LogTextMessage(inClause, True, True)

                    ' The same CodeChars test controls the per-record notices.
                    If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144101506) Then

                        For i = 0 To ids.Count - 1
                            SalesReports.SendRecordNotice(ids(i), False)
                        Next

                    End If

                    ' Status 6, set after every notice, so any earlier throw leaves it unrecorded.
                    UpdatePostingStatus(id, 6)

                    If showNotifications Then GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143411054)), 5000)

                    Return True

                Else

                    Return False

                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Writes a status number for one id inside a transaction and reports whether any row changed.
    ''' The SQL text combines the id, the current AppHelper.SelectedFilter text and the status
    ''' between fixed texts, so the same call can affect different rows depending on the current
    ''' filter.
    ''' </summary>
    Public Shared Function UpdatePostingStatus(ByVal id As Integer, ByVal status As Integer) As Boolean

        ' Starts at 0 and is passed to the executor. The method returns True only if count ends
        ' above 0, so if the executor does not set it the result is False.
        Dim count As Integer

        Try
            Dim sql As String =
                CallerVerifier.GetString2(-1143760523) +
                id.ToString +
                CallerVerifier.GetString2(-1143760621) + AppHelper.SelectedFilter +
                CallerVerifier.GetString2(-1144016215) +
                status.ToString +
                CallerVerifier.GetString2(-1144100262)

            ' 30 is passed as the last argument, the same value the other database calls here
            ' receive.
            DataAccess.ExecuteNonQueryTransactionAt(sql, DataAccess.ConnectionString, count, 30)

            If count > 0 Then

                Return True

            Else

                Return False

            End If

        Catch ex As Exception
            ' Exceptions are shown as an alert and return False. Every caller in this class
            ' ignores the result.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns the text of one posting line built from the id, values in row, the rate and the
    ''' amount, with net, gross, tax and total computed at FormLauncher.RoundingDigits places. Any
    ''' exception, such as a missing column or a DBNull that cannot be converted, makes it return an
    ''' empty string without any message, so callers must test for empty.
    ''' </summary>
    Public Shared Function BuildPostingLine(ByVal id As Integer, ByVal row As DataRow, ByVal description As String, Optional ByVal amount As Decimal = 0, Optional ByVal flagged As Boolean = False, Optional ByVal amountIncludesTax As Boolean = False, Optional ByVal rateSource As Byte = 0, Optional ByVal rateColumn As String = "", Optional ByVal sourceId As Integer = 0) As String

        Dim sql As String
        Dim netAmount, rate, grossAmount, taxable As Decimal
        Dim result As String

        Try
            Dim discount, discountedTaxable, vat, total, discountRate As Decimal
            ' discountRate stays 0 throughout this method, so discount is always 0 and
            ' discountedTaxable equals the rounded taxable amount.
            discountRate = 0
            rate = 0
            taxable = 0
            discount = 0
            discountedTaxable = 0
            vat = 0
            total = 0

            ' Starts with the id and a row value joined by the common separator. The row value is
            ' added with &, which converts the object to text.
            sql = CallerVerifier.GetString2(-1143760160) + id.ToString + CallerVerifier.GetString2(-1144066343) & row(CallerVerifier.GetString2(-1144212385))

            ' This row value is converted with CStr, has its quotes escaped, and is wrapped in
            ' fixed texts.
            sql = sql + CallerVerifier.GetString2(-1144185606) +
                AppHelper.EscapeQuotes(CStr(row(CallerVerifier.GetString2(-1144123753)))) + CallerVerifier.GetString2(-1144101247)

            sql += CallerVerifier.GetString2(-1144066343) & row(CallerVerifier.GetString2(-1144296924))

            ' rateSource 0 takes the rate from the column named by MainMenuHelper.EditionName, and
            ' any other value uses rateColumn. With the default empty rateColumn the row lookup
            ' throws, and the result is an empty string.
            If rateSource = 0 Then
                rate = row(MainMenuHelper.EditionName)
            Else
                rate = row(rateColumn)
            End If

            ' The rate goes through NormalizeDecimalPoint because CStr uses the current culture's
            ' separator.
            sql = sql + CallerVerifier.GetString2(-1144066343) + AppHelper.NormalizeDecimalPoint(CStr(rate))
            sql += CallerVerifier.GetString2(-1144129908)

            ' Chooses whether amount is read as gross or as net. Both branches append net first,
            ' then gross.
            If amountIncludesTax Then

                grossAmount = amount

                ' Removes the tax from a gross amount. For example, 124 at rate 24 with 2 digits
                ' gives 124 / 1.24 = 100.00. A rate of -100 divides by zero, which is caught and
                ' returns an empty string.
                netAmount = Math.Round(grossAmount / (1 + (rate / 100)),
                    FormLauncher.RoundingDigits,
                    MidpointRounding.AwayFromZero)

                sql = sql + CallerVerifier.GetString2(-1144066343) + AppHelper.NormalizeDecimalPoint(CStr(netAmount))
                sql = sql + CallerVerifier.GetString2(-1144066343) + AppHelper.NormalizeDecimalPoint(CStr(grossAmount))

            Else

                netAmount = amount

                ' Adds the tax to a net amount. For example, 100 at rate 24 with 2 digits gives
                ' 100 + 24 = 124.00.
                grossAmount = Math.Round(netAmount + (netAmount * (rate / 100)),
                    FormLauncher.RoundingDigits,
                    MidpointRounding.AwayFromZero)

                sql = sql + CallerVerifier.GetString2(-1144066343) + AppHelper.NormalizeDecimalPoint(CStr(netAmount))
                sql = sql + CallerVerifier.GetString2(-1144066343) + AppHelper.NormalizeDecimalPoint(CStr(grossAmount))

            End If

            ' Taxable is the net amount from either branch.
            taxable = netAmount
            discount = Math.Round(taxable * (discountRate / 100),
                FormLauncher.RoundingDigits,
                MidpointRounding.AwayFromZero)
            discountedTaxable = Math.Round(taxable - discount,
                FormLauncher.RoundingDigits,
                MidpointRounding.AwayFromZero)
            ' VAT is recomputed from the discounted taxable amount. For example, with a gross of
            ' 10 at rate 24 and 2 digits, net is 8.06, VAT is 1.93 and total is 9.99, while the
            ' gross written above is 10.
            vat = Math.Round(discountedTaxable * (rate / 100),
                FormLauncher.RoundingDigits,
                MidpointRounding.AwayFromZero)
            total = Math.Round(discountedTaxable + vat,
                FormLauncher.RoundingDigits,
                MidpointRounding.AwayFromZero)

            ' Five values follow in this order: taxable, VAT, total, discount rate, discount. Each
            ' is normalised for its decimal point.
            sql = sql + CallerVerifier.GetString2(-1144066343) + AppHelper.NormalizeDecimalPoint(CStr(taxable))
            sql = sql + CallerVerifier.GetString2(-1144066343) + AppHelper.NormalizeDecimalPoint(CStr(vat))
            sql = sql + CallerVerifier.GetString2(-1144066343) + AppHelper.NormalizeDecimalPoint(CStr(total))
            sql = sql + CallerVerifier.GetString2(-1144066343) + AppHelper.NormalizeDecimalPoint(CStr(discountRate))
            sql = sql + CallerVerifier.GetString2(-1144066343) + AppHelper.NormalizeDecimalPoint(CStr(discount))

            ' IIf evaluates both branches before choosing. A non-empty description is escaped and
            ' quoted, and an empty one is replaced by a fixed text. A Nothing description throws
            ' on Length, and the result is empty.
            sql += CallerVerifier.GetString2(-1144066343) & IIf(description.Length > 0,
                CallerVerifier.GetString2(-1144101247) + AppHelper.EscapeQuotes(description) + CallerVerifier.GetString2(-1144101247),
                CallerVerifier.GetString2(-1144100244))

            ' This value is preceded by a different separator text. flagged selects one of two
            ' fixed texts.
            sql += CallerVerifier.GetString2(-1144209865) & IIf(flagged,
                CallerVerifier.GetString2(-1144101506),
                CallerVerifier.GetString2(-1144099316))

            ' A row value of 0 is replaced by a fixed text, and any other value is written as it
            ' is. IIf reads the column in both branches.
            sql += CallerVerifier.GetString2(-1144066343) & IIf(row(CallerVerifier.GetString2(-1144296947)) = 0,
                CallerVerifier.GetString2(-1144224437),
                row(CallerVerifier.GetString2(-1144296947)))

            ' A sourceId of 0 is written as the same fixed text as the zero row value above. The
            ' closing text ends the statement.
            sql += CallerVerifier.GetString2(-1144066343) & IIf(sourceId = 0,
                CallerVerifier.GetString2(-1144224437),
                sourceId.ToString) & CallerVerifier.GetString2(-1144100262)

            result = sql

        Catch ex As Exception
            ' Every failure leads to an empty string, and no alert is shown.
            result = String.Empty
        End Try

        Return result

    End Function

    ''' <summary>
    ''' Looks up a code for the given text and returns it with the current local time, formatted
    ''' with a fixed pattern, in front. The lookup must return exactly three characters; anything
    ''' else shows an error dialog and returns an empty string. For example, a three-character
    ''' lookup result gives the formatted time followed by those three characters, while a two- or
    ''' four-character result gives an empty string.
    ''' </summary>
    Public Shared Function FormatTimestampedCode(ByVal value As String) As String

        Try
            Dim code As String = String.Empty
            ' A Nothing value is treated as an empty string and escaped before it is quoted into
            ' the query, which runs on the shared DataAccess.Connection.
            code = DataAccess.QueryStringOnConnection(CallerVerifier.GetString2(-1143759903) +
                        AppHelper.EscapeQuotes(If(value, String.Empty)) + CallerVerifier.GetString2(-1144101247),
                        DataAccess.Connection)

            ' If the lookup returns Nothing, Length throws, and the catch shows the exception text
            ' instead of this message.
            If code.Length <> 3 Then

                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143759943)),
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK,
                                MessageBoxIcon.Error)

                Return String.Empty

            End If

            ' Now is read once, here, so the prefix reflects the time of formatting, not the time
            ' of the lookup.
            code = Format(Now, CallerVerifier.GetString2(-1143759628)) +
                      code

            Return code

        Catch ex As Exception
            ' Dialogs here are always shown, since this method takes no flags to suppress them.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString,
                            TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK,
                            MessageBoxIcon.Error)

            Return String.Empty

        End Try

    End Function

    ''' <summary>
    ''' Marks each id through MarkPosted in list order and moves an optional progress bar one step
    ''' per id. It returns True once the loop finishes, whatever the individual MarkPosted results
    ''' were. Only an exception thrown in this method itself returns False.
    ''' </summary>
    Public Shared Function ProcessIdsWithProgress(ByVal ids As List(Of Integer), ByVal progressBar As DevExpress.XtraEditors.ProgressBarControl) As Boolean

        Try
            ' The progress bar is optional. With Nothing, only the marking runs.
            If Not progressBar Is Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                ' An empty list sets Maximum to 0 and the loop below does nothing.
                progressBar.Properties.Maximum = ids.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
            End If

            Dim i As Integer
            For i = 0 To ids.Count - 1
                ' DoEvents processes pending window messages before each id, so the form stays
                ' responsive. It also means other UI handlers can run in the middle of the loop.
                Application.DoEvents()
                If Not progressBar Is Nothing Then
                    ' Set to i + 1 before the id is marked, so the bar shows the item currently
                    ' being processed and reaches Maximum on the last one.
                    progressBar.EditValue = i + 1
                    progressBar.Update()
                End If

                ' MarkPosted catches its own exceptions and returns False, so a failing id shows
                ' an alert and the loop continues with the next one.
                MarkPosted(ids(i))
            Next

            Return True

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Marks one id with a single transactional statement that uses the id twice. Ids of 0 or below
    ''' are rejected with False and no database call. It returns True once the executor returns
    ''' without an exception, whether or not any row changed.
    ''' </summary>
    Public Shared Function MarkPosted(ByVal id As Integer) As Boolean

        Dim sql As String

        Try
            If id > 0 Then

                sql = CallerVerifier.GetString2(-1143759650) + id.ToString +
                    CallerVerifier.GetString2(-1143759782) + id.ToString +
                    CallerVerifier.GetString2(-1144100262)

                ' A literal 0 is passed where UpdatePostingStatus passes its count variable, so no
                ' affected-row count is seen here.
                DataAccess.ExecuteNonQueryTransactionAt(sql, DataAccess.ConnectionString, 0, 30)

                Return True

            Else

                Return False

            End If

        Catch ex As Exception
            ' Errors are shown as an alert and return False. Callers that loop over ids carry on
            ' with the next one.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try

    End Function

End Class
