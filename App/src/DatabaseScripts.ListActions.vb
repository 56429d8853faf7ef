' Runs named database script routines and builds, then executes, batches of generated commands
' against a named database. RunListAction maps an action string to one routine and marks the first
' entry of a step list while it runs. ExportLookupLists turns the rows of four queries into
' commands, each row repeated by a count column, and runs them in one call. GenerateReport makes
' sure a record exists and runs setup commands against it. It then creates one command per pair of
' row and column ids, with a progress bar and a wait form shown around the work.
' DataAccess.IsDirty decides, at each point where it is tested, whether DataAccess's SqlClient
' helpers or DataAccess2's OleDb helpers do the work.
Imports DevExpress.XtraEditors

Partial Module DatabaseScripts
    ''' <summary>
    ''' Compares action against a fixed set of strings and runs the first routine that matches,
    ''' passing databaseName, showMessages and progressBar. It returns that routine's string result.
    ''' An action that matches nothing returns String.Empty and leaves stepList unchanged. Any
    ''' exception, including one from the called routine or from reading item 0 of an empty list,
    ''' also returns String.Empty.
    ''' </summary>
    Public Function RunListAction(ByVal databaseName As String, ByVal action As String, ByVal progressBar As ProgressBarControl, ByVal stepList As ListBoxControl, ByVal showMessages As Boolean) As String
        Try
            Dim result As String
            result = String.Empty

            Dim itemText As String
            ' Every branch follows the same pattern and only ever touches item 0, whichever action
            ' runs. It saves the item's text, appends an in-progress suffix, then selects and
            ' refreshes the item so the change paints before the long call. Afterwards it writes
            ' the saved text plus a second suffix. Because itemText was captured before the first
            ' suffix was added, the suffixes replace each other rather than pile up: "X" shows
            ' "X"+first during the run and "X"+second after it.
            If action = CallerVerifier.GetString2(-1144471933) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()

                ' If this call throws, control jumps to the Catch, so the line that writes the
                ' finished suffix is skipped and item 0 keeps the in-progress text.
                result = RunSqlUpgrade(databaseName, showMessages, progressBar)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf action = CallerVerifier.GetString2(-1144471911) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()

                result = RunScriptsWithSplash(databaseName, showMessages, progressBar)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf action = CallerVerifier.GetString2(-1144471913) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()

                result = RunScripts(databaseName, showMessages, progressBar)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf action = CallerVerifier.GetString2(-1144471955) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()

                result = ApplyDatabaseUpdate(databaseName, showMessages, progressBar)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf action = CallerVerifier.GetString2(-1144471941) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()

                result = RunSchemaScripts(databaseName, showMessages, progressBar)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf action = CallerVerifier.GetString2(-1144471951) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()

                result = RunDatabaseMigration(databaseName, showMessages, progressBar)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf action = CallerVerifier.GetString2(-1144471985) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()

                result = RunFullSetupScripts(databaseName, showMessages, progressBar)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf action = CallerVerifier.GetString2(-1144471995) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()

                result = RunSeedDataScripts(databaseName, showMessages, progressBar)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf action = CallerVerifier.GetString2(-1144471981) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()

                result = RunShortPatchScripts(databaseName, showMessages, progressBar)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf action = CallerVerifier.GetString2(-1144472023) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()

                result = RunExtendedPatchScripts(databaseName, showMessages, progressBar)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf action = CallerVerifier.GetString2(-1144103624) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()

                result = RunFullUpgradeScripts(databaseName, showMessages, progressBar)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf action = CallerVerifier.GetString2(-1144116830) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()

                result = RunPartialUpgradeScripts(databaseName, showMessages, progressBar)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf action = CallerVerifier.GetString2(-1144472025) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()

                result = RunConditionalUpgradeScripts(databaseName, showMessages, progressBar)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf action = CallerVerifier.GetString2(-1144472003) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()

                result = RunUpgradeScriptsWithRetry(databaseName, showMessages, progressBar)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf action = CallerVerifier.GetString2(-1144472053) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()

                ' This branch and the two after it pass an extra True argument that the earlier
                ' routines do not take.
                result = RunScriptsWithOptionalSection(databaseName, showMessages, progressBar, True)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf action = CallerVerifier.GetString2(-1144472063) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()

                result = ApplySchemaUpdate(databaseName, showMessages, progressBar, True)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()
            ElseIf action = CallerVerifier.GetString2(-1144472033) Then
                itemText = stepList.GetItemValue(0)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471877), 0)
                stepList.SetSelected(0, True)
                stepList.Refresh()

                result = ApplyDataUpdate(databaseName, showMessages, progressBar, True)
                stepList.SetItemValue(itemText + CallerVerifier.GetString2(-1144471888), 0)
                stepList.Refresh()

            End If

            ' The routine's own result is passed back unchanged, so an empty string here can mean
            ' no match, an exception or an empty result from the routine.
            Return result
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Collects commands from four queries into one list and runs them together at the end. Any
    ''' exception is swallowed by the empty Catch. If the failure happens before the final run call,
    ''' none of the collected commands execute.
    ''' </summary>
    Private Sub ExportLookupLists(ByVal databaseName As String)
        Try

            Dim reader As OleDb.OleDbDataReader
            Dim sqlQuery As String
            sqlQuery = CallerVerifier.GetString2(-1144472043)
            reader = DataAccess2.ExecuteReaderOnDatabase(sqlQuery, databaseName, String.Empty)

            ' A single list gathers commands from all four queries, so the run call sees them in
            ' query order.
            Dim pdfList As New List(Of String)
            If reader.HasRows Then
                While reader.Read
                    ' Rows whose value in this column is empty are skipped entirely.
                    If reader(CallerVerifier.GetString2(-1144471634)).ToString.Length > 0 Then
                        ' The count column sets how many commands this row produces, with i
                        ' running from 1 up to that count. A count of 3 adds three commands with i
                        ' = 1, 2 and 3, while a count of 0 or less adds none. The count value is
                        ' converted to an integer implicitly.
                        For i = 1 To reader(CallerVerifier.GetString2(-1144374702)) Step 1
                            ' Each command joins a prefix, the trimmed index i, this row's column
                            ' value and a second column's value, with fixed text between the
                            ' pieces.
                            pdfList.Add(CallerVerifier.GetString2(-1144471630) + i.ToString.Trim + CallerVerifier.GetString2(-1144374290) & reader(CallerVerifier.GetString2(-1144471634)) & CallerVerifier.GetString2(-1144099705) & reader(CallerVerifier.GetString2(-1144101327)).ToString & CallerVerifier.GetString2(-1144100262))
                        Next
                    End If
                End While
            End If
            reader.Close()
            reader = Nothing

            ' The second query uses the same expansion but checks a different column and uses a
            ' different prefix.
            sqlQuery = CallerVerifier.GetString2(-1144471709)
            reader = DataAccess2.ExecuteReaderOnDatabase(sqlQuery, databaseName, String.Empty)
            If reader.HasRows Then
                While reader.Read
                    If reader(CallerVerifier.GetString2(-1144471776)).ToString.Length > 0 Then
                        For i = 1 To reader(CallerVerifier.GetString2(-1144374702)) Step 1
                            pdfList.Add(CallerVerifier.GetString2(-1144471758) + i.ToString.Trim + CallerVerifier.GetString2(-1144374290) & reader(CallerVerifier.GetString2(-1144471776)) & CallerVerifier.GetString2(-1144099705) & reader(CallerVerifier.GetString2(-1144101327)).ToString & CallerVerifier.GetString2(-1144100262))
                        Next
                    End If
                End While
            End If
            reader.Close()
            reader = Nothing

            ' The third query checks the same column as the first one, but with its own prefix.
            sqlQuery = CallerVerifier.GetString2(-1144487711)
            reader = DataAccess2.ExecuteReaderOnDatabase(sqlQuery, databaseName, String.Empty)
            If reader.HasRows Then
                While reader.Read
                    If reader(CallerVerifier.GetString2(-1144471634)).ToString.Length > 0 Then
                        For i = 1 To reader(CallerVerifier.GetString2(-1144374702)) Step 1
                            pdfList.Add(CallerVerifier.GetString2(-1144487772) + i.ToString.Trim + CallerVerifier.GetString2(-1144374290) & reader(CallerVerifier.GetString2(-1144471634)) & CallerVerifier.GetString2(-1144099705) & reader(CallerVerifier.GetString2(-1144101327)).ToString & CallerVerifier.GetString2(-1144100262))
                        Next
                    End If
                End While
            End If
            reader.Close()
            reader = Nothing

            ' The fourth query checks the same column as the second one, but with its own prefix.
            sqlQuery = CallerVerifier.GetString2(-1144487785)
            reader = DataAccess2.ExecuteReaderOnDatabase(sqlQuery, databaseName, String.Empty)
            If reader.HasRows Then
                While reader.Read
                    If reader(CallerVerifier.GetString2(-1144471776)).ToString.Length > 0 Then
                        For i = 1 To reader(CallerVerifier.GetString2(-1144374702)) Step 1
                            pdfList.Add(CallerVerifier.GetString2(-1144487850) + i.ToString.Trim + CallerVerifier.GetString2(-1144374290) & reader(CallerVerifier.GetString2(-1144471776)) & CallerVerifier.GetString2(-1144099705) & reader(CallerVerifier.GetString2(-1144101327)).ToString & CallerVerifier.GetString2(-1144100262))
                        Next
                    End If
                End While
            End If

            ' All accumulated commands run in one call, with no progress bar attached.
            DataAccess2.RunScriptsWithProgress(Nothing, pdfList, databaseName, String.Empty, Nothing, 300, False)
            ' The fourth reader is closed only after the commands have run.
            reader.Close()
            reader = Nothing

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Shows a wait form, then ensures a record exists and runs a first batch of commands tied to
    ''' its id. It then builds one command for every combination of row id and column id and runs
    ''' that second batch. On success it shows a notice only when showMessages is set. On failure it
    ''' shows the exception message only when showMessages is set.
    ''' </summary>
    Public Sub GenerateReport(ByVal databaseName As String, progressBar As DevExpress.XtraEditors.ProgressBarControl, ByVal showMessages As Boolean)
        ' The form is shown before the Try so that the Finally block always closes it, whether the
        ' body succeeds or throws.
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
        Try


            Dim commands As New List(Of String)
            Dim sqlQuery As String

            Dim recordId As Integer

            ' A result of 0 is treated as "no record yet". In that case one statement containing
            ' DataAccess.AppDataFolderName is executed, and the id is queried again with different
            ' text.
            recordId = DataAccess2.ExecuteIntQuery(CallerVerifier.GetString2(-1144487929), databaseName, String.Empty)
            If recordId = 0 Then
                DataAccess2.ExecuteNonQueryInTransaction(CallerVerifier.GetString2(-1144487431) + DataAccess.AppDataFolderName + CallerVerifier.GetString2(-1144100262), databaseName, 0, 30, String.Empty)
                recordId = DataAccess2.ExecuteIntQuery(CallerVerifier.GetString2(-1144487572), databaseName, String.Empty)
            End If

            ' Each IsDirty test picks between two versions of the same step. The same choice is
            ' repeated for the statements below and for the call that runs them.
            If DataAccess.IsDirty Then
                commands.Add(CallerVerifier.GetString2(-1144487616))
            Else
                commands.Add(CallerVerifier.GetString2(-1144487312))
            End If
            ' These two commands embed recordId between fixed text pieces. For recordId 7 they
            ' become prefix + "7" + suffix.
            commands.Add(CallerVerifier.GetString2(-1144487070) & recordId.ToString & CallerVerifier.GetString2(-1144487074))
            commands.Add(CallerVerifier.GetString2(-1144487111) & recordId.ToString & CallerVerifier.GetString2(-1144487074))

            If DataAccess.IsDirty Then
                commands.Add(CallerVerifier.GetString2(-1144487152) & recordId.ToString & CallerVerifier.GetString2(-1144100262))
            Else
                commands.Add(CallerVerifier.GetString2(-1144486900) & recordId.ToString & CallerVerifier.GetString2(-1144100262))
            End If

            If DataAccess.IsDirty Then
                ' Each runner is given the same progressBar, before the bar is reconfigured
                ' further down.
                DataAccess.ExecuteBatchWithProgress(Nothing, commands, 40, progressBar, 0)
            Else
                DataAccess2.RunScriptsWithProgress(Nothing, commands, databaseName, String.Empty, progressBar, 300, False)
            End If
            ' The list is emptied so it can be reused for the per-pair commands built below.
            commands.Clear()


            Dim rowIds As New List(Of String)
            ' The same query text is sent to whichever provider IsDirty selects. The first column
            ' of each row is stored as a string.
            sqlQuery = CallerVerifier.GetString2(-1144486622)
            If DataAccess.IsDirty Then
                Dim sqlReader As SqlClient.SqlDataReader
                sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlQuery, True)
                If sqlReader.HasRows Then
                    While sqlReader.Read
                        ' reader(0) is converted implicitly to String when it is added to the
                        ' list.
                        rowIds.Add(sqlReader(0))
                    End While
                End If

            Else
                Dim reader As OleDb.OleDbDataReader
                reader = DataAccess2.ExecuteReaderOnDatabase(sqlQuery, databaseName, String.Empty)
                If reader.HasRows Then
                    While reader.Read
                        rowIds.Add(reader(0))
                    End While
                End If

            End If


            ' The column ids are gathered the same way as the row ids, again reading only the
            ' first column.
            sqlQuery = CallerVerifier.GetString2(-1144486150)
            Dim columnIds As New List(Of String)
            If DataAccess.IsDirty Then
                Dim sqlReader As SqlClient.SqlDataReader
                sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sqlQuery, True)
                If sqlReader.HasRows Then
                    While sqlReader.Read
                        columnIds.Add(sqlReader(0))
                    End While
                End If
            Else
                Dim reader As OleDb.OleDbDataReader
                reader = DataAccess2.ExecuteReaderOnDatabase(sqlQuery, databaseName, String.Empty)
                If reader.HasRows Then
                    While reader.Read
                        columnIds.Add(reader(0))
                    End While
                End If
                reader.Close()
                reader = Nothing
            End If

            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = False
            ' Each (row, column) pair gets one step, so the maximum is the product of the two
            ' counts. For example, 4 row ids and 5 column ids give a maximum of 20, and the nested
            ' loop calls PerformStep 20 times. If either list is empty, the maximum is 0 and the
            ' loop adds no commands.
            progressBar.Properties.Maximum = rowIds.Count * columnIds.Count
            progressBar.Properties.Minimum = 0

            progressBar.EditValue = 0

            Try
                ' The wait form is shown again and its caption set, inside a separate Try. Any
                ' exception here is ignored so that building the commands still goes ahead.
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
                DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormCaption(TranslationModule.Translate(CallerVerifier.GetString2(-1144486182)))
            Catch
            End Try

            ' The outer loop runs over row ids and the inner loop over column ids. Each pair
            ' produces one command.
            For i = 0 To rowIds.Count - 1
                For ii = 0 To columnIds.Count - 1
                    progressBar.PerformStep()
                    ' The amount for the pair comes from ExportHelper.FetchPairAmountByKey. It is
                    ' turned into text with CStr and then passed through
                    ' AppHelper.NormalizeDecimalPoint before being placed between fixed text
                    ' pieces with both ids. Both ids must convert with CInt. An id that does not
                    ' convert throws, and the exception is handled by the outer Catch.
                    commands.Add(CallerVerifier.GetString2(-1144486303) + AppHelper.NormalizeDecimalPoint(CStr(ExportHelper.FetchPairAmountByKey(CInt(rowIds(i)), CInt(columnIds(ii)), databaseName))) + CallerVerifier.GetString2(-1144486308) + rowIds(i) + CallerVerifier.GetString2(-1144486352) + columnIds(ii) + CallerVerifier.GetString2(-1144051193))
                Next
                ' Messages are pumped once per row, not once per pair, so the progress bar
                ' repaints during long runs.
                Application.DoEvents()
            Next


            If DataAccess.IsDirty Then
                ' The per-pair commands run as one batch through the same IsDirty choice as the
                ' first batch.
                DataAccess.ExecuteBatchWithProgress(Nothing, commands, 40, progressBar, 0)
            Else
                DataAccess2.RunScriptsWithProgress(Nothing, commands, databaseName, String.Empty, progressBar, 300, False)
            End If

            If showMessages Then
                GridHelper.ShowWarningNotice(String.Empty)
            End If

        Catch ex As Exception
            If showMessages Then
                ' The alert shows the exception's message and passes 10000 as its second argument.
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End If
        Finally
            ' The wait form is closed on both the success path and the error path.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub


End Module
