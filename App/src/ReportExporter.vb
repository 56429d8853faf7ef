' Builds database statements by joining text returned by CallerVerifier.GetString2 with account
' ids, date bounds and FormLauncher.ColorSchemeIndex, then runs them through DataAccess and
' DataAccess2 to read per-account dates, amounts and counts or to write batches. In many methods
' DataAccess.IsDirty chooses one of two statement forms, and for batches it chooses whether
' DataAccess.ExecuteBatchWithProgress or DataAccess2.RunScriptsWithProgress runs the lines.
' Several methods store their statement in the shared DataAccess.ControlTypeName before executing
' it, so that field holds the last such query. The export and id-processing methods drive an
' optional DevExpress progress bar and pump Application.DoEvents inside their loops, and the
' splash variants show a WaitForm that their Finally blocks close. The read methods swallow
' exceptions and return 0, an empty string or Date.MinValue.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Holds no fields of its own. Its methods share DataAccess.IsDirty, DataAccess.ControlTypeName,
''' DataAccess.LogFolderName and FormLauncher.ColorSchemeIndex, so results depend on what other code
''' has set there before a call.
''' </summary>
Public NotInheritable Class ReportExporter
    ''' <summary>
    ''' Writes the account's current amount back through one statement. The amount comes from
    ''' CalculateAmount over its default date range, so a failed read there stores 0 rather than
    ''' raising. Errors from building or running the statement are shown through
    ''' GridHelper.ShowTimedAlert and not rethrown, so callers cannot tell that the write failed.
    ''' </summary>
    Public Shared Sub LogAmount(ByVal accountId As Integer)
        Try
            ' Two empty strings make CalculateAmount build both bounds itself from
            ' DataAccess.LogFolderName.
            Dim amount As Decimal = CalculateAmount(accountId, String.Empty, String.Empty)
            ' CStr formats the Decimal with the current culture, so the text goes through
            ' AppHelper.NormalizeDecimalPoint before it is joined into the statement. The amount
            ' and the id appear literally in the statement text.
            Dim query As String = CallerVerifier.GetString2(-1141945267) & AppHelper.NormalizeDecimalPoint(CStr(amount)) & CallerVerifier.GetString2(-1141980575) & accountId.ToString
            ' Unlike the writes in AssignNextId, this call passes DataAccess2.ConnectionString
            ' explicitly as the connection argument.
            DataAccess2.ExecuteNonQueryWithProgress(query, DataAccess2.ConnectionString, 0, 30)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a table and turns each row whose flag column equals True into one statement, then runs
    ''' the statements as one batch. It returns True only when the batch runner reports success, so
    ''' False covers a missing table, a failed batch and an exception alike.
    ''' </summary>
    Public Shared Function ExportCheckedRows(ByVal showMessages As Boolean, ByVal progressBar As ProgressBarControl, ByVal databaseName As String) As Boolean
        Try
            Dim targetName As String
            ' A zero-length databaseName falls back to DataAccess2.ExtraConnectionString. A
            ' Nothing databaseName makes .Length throw, which lands in the Catch and returns
            ' False. The chosen targetName is used only by the RunScriptsWithProgress branch.
            If databaseName.Length = 0 Then
                targetName = DataAccess2.ExtraConnectionString
            Else
                targetName = databaseName
            End If
            ' The select text is stored in the shared DataAccess.ControlTypeName before use,
            ' replacing whatever statement an earlier call left there.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143883895) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144226110), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1141945285)
            Dim table As DataTable = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1143883962))
            ' A Nothing table is reported with a message box even when showMessages is False,
            ' unlike the other failure paths in this method.
            If table Is Nothing Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144929339)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return False
            End If
            ' Setting a primary key requires unique values in the key column, so a duplicate
            ' raises an exception here that ends in the Catch below.
            table.PrimaryKey = {table.Columns(CallerVerifier.GetString2(-1144101327))}
            ' The bar runs from 0 to the row count and advances one step per row, including rows
            ' skipped because their flag is not set. It therefore reaches its maximum regardless
            ' of how many lines are produced.
            If progressBar IsNot Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = table.Rows.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
            End If
            Dim lines As New List(Of String)
            For Each dataRow As DataRow In table.Rows
                ' The comparison is late-bound on an Object cell value, and only rows whose flag
                ' compares equal to True produce a line.
                If dataRow.Item(CallerVerifier.GetString2(-1144226110)) = True Then
                    ' The line joins fixed fragments with the escaped, spelled-out text of one
                    ' column and the row's key value. IIf evaluates both branches but inserts the
                    ' extra fragment only when DataAccess.IsDirty is set, so the same row yields
                    ' different statement text in the two modes.
                    lines.Add(CallerVerifier.GetString2(-1141944860) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144251394), String.Empty) & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(NumberToWords.SpellOutDigits(CStr(dataRow.Item(CallerVerifier.GetString2(-1144102463))))) & CallerVerifier.GetString2(-1144099705) & dataRow.Item(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1144100262))
                End If
                If progressBar IsNot Nothing Then
                    progressBar.PerformStep()
                    progressBar.Update()
                End If
                ' Pumping the message loop lets the progress bar repaint during long tables, and
                ' it also lets other UI events run before the loop finishes.
                Application.DoEvents()
            Next
            ' In dirty mode the lines go through DataAccess.ExecuteBatchWithProgress; otherwise
            ' DataAccess2.RunScriptsWithProgress runs them against targetName. If the dirty-mode
            ' batch reports failure, control drops to the final Return False with no message.
            If DataAccess.IsDirty Then
                If DataAccess.ExecuteBatchWithProgress(Nothing, lines, 40, progressBar, 0) Then
                    If showMessages Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144942850)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End If
                    Return True
                End If
            ElseIf DataAccess2.RunScriptsWithProgress(Nothing, lines, targetName, String.Empty, progressBar, 300, False) Then
                If showMessages Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144942850)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
                Return True
            End If
        Catch ex As Exception
            ' The exception text is appended to a fixed prefix and shown untranslated, and only
            ' when showMessages is set; the method then returns False.
            If showMessages Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143864033) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
            Return False
        End Try
        ' Reached when either batch runner returns False.
        Return False
    End Function

    ''' <summary>
    ''' Shows the WaitForm, reads the list of ids from a stored query and hands it to ExportLines.
    ''' ExportLines' Boolean result is discarded, so this Sub gives callers no signal of success.
    ''' </summary>
    Public Shared Sub ExportListWithSplash(ByVal progressBar As ProgressBarControl, ByVal databaseName As String, ByVal showMessages As Boolean)
        Try
            Try
                SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141944913)
                Dim ids As New List(Of String)
                ' The empty List created above is replaced by the one ReadStringList returns. The
                ' query text again passes through DataAccess.ControlTypeName.
                ids = DataAccess2.ReadStringList(DataAccess.ControlTypeName)
                ExportLines(ids, showMessages, progressBar, databaseName)
            Catch ex As Exception
                ' ExportLines catches its own exceptions, so this handler sees failures from
                ' showing the form and reading the list. Their messages are shown untranslated.
                If showMessages Then
                    XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End If
            End Try
        Finally
            ' The outer Finally closes the WaitForm whether the export succeeded, failed inside
            ' ExportLines, or threw here.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one statement per id carrying that id's CalculateAmount result, then runs them as a
    ''' batch in the same two-mode way as ExportCheckedRows. It returns True only on a successful
    ''' batch.
    ''' </summary>
    Public Shared Function ExportLines(ByVal ids As List(Of String), ByVal showMessages As Boolean, ByVal progressBar As ProgressBarControl, ByVal databaseName As String) As Boolean
        Try
            Dim targetName As String
            If databaseName.Length = 0 Then
                targetName = DataAccess2.ExtraConnectionString
            Else
                targetName = databaseName
            End If
            If progressBar IsNot Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                ' With an empty ids list the bar maximum is 0, and the batch runner is still
                ' called with an empty line list.
                progressBar.Properties.Maximum = ids.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
            End If
            Dim lines As New List(Of String)
            For i As Integer = 0 To ids.Count - 1
                ' CInt throws on an id that is not numeric, which ends the loop in the Catch
                ' before any statement runs. CalculateAmount swallows its own errors, so an id
                ' whose read fails still gets a line carrying 0. For ids "12" and "40", the batch
                ' holds two lines in list order.
                lines.Add(CallerVerifier.GetString2(-1141944958) & AppHelper.NormalizeDecimalPoint(CStr(CalculateAmount(CInt(ids.Item(i)), String.Empty, String.Empty))) & CallerVerifier.GetString2(-1144132016) & ids.Item(i).ToString() & CallerVerifier.GetString2(-1144100262))
                If progressBar IsNot Nothing Then
                    progressBar.PerformStep()
                    progressBar.Update()
                End If
                ' One CalculateAmount query runs per id before this pump, so the UI repaints once
                ' per database round trip.
                Application.DoEvents()
            Next
            ' As in ExportCheckedRows, targetName is used only outside dirty mode, and a
            ' dirty-mode failure returns False silently.
            If DataAccess.IsDirty Then
                If DataAccess.ExecuteBatchWithProgress(Nothing, lines, 40, progressBar, 0) Then
                    If showMessages Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144942850)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End If
                    Return True
                End If
            ElseIf DataAccess2.RunScriptsWithProgress(Nothing, lines, targetName, String.Empty, progressBar, 300, False) Then
                If showMessages Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144942850)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                End If
                Return True
            End If
        Catch ex As Exception
            If showMessages Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1141944963) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            End If
            Return False
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Runs one scalar query for the account over a date range and converts the result with CDate.
    ''' Any failure, including a DBNull or non-date result, leaves exist at its default,
    ''' Date.MinValue, which callers receive instead of an exception.
    ''' </summary>
    Public Shared Function QueryDate(ByVal accountId As Integer, ByVal dateFrom As String, ByVal dateTo As String) As Date
        Dim exist As Date
        Try
            ' Defaults are filled only when dateFrom is empty. Because dateTo is defaulted inside
            ' that branch, passing a dateFrom with an empty dateTo leaves dateTo empty in the
            ' statement. Each default places a fetched fragment between two copies of
            ' DataAccess.LogFolderName.
            If dateFrom.Length = 0 Then
                dateFrom = DataAccess.LogFolderName & CallerVerifier.GetString2(-1141998297) & DataAccess.LogFolderName
                If dateTo.Length = 0 Then
                    dateTo = DataAccess.LogFolderName & CallerVerifier.GetString2(-1141998282) & DataAccess.LogFolderName
                End If
            End If
            ' The account id and the dateFrom/dateTo pair are repeated four times with different
            ' joining fragments, so a change to bound formatting touches all four places. The text
            ' also stays in DataAccess.ControlTypeName after the call.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141945015) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141944340) & accountId.ToString & CallerVerifier.GetString2(-1141944098) & dateFrom & CallerVerifier.GetString2(-1143723198) & dateTo & CallerVerifier.GetString2(-1141944130) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141943924) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141943658)
            exist = CDate(DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName))
        Catch
        End Try
        Return exist
    End Function

    ''' <summary>
    ''' Uses the same defaulting, execution and error handling as QueryDate. The statement differs
    ''' only in the fragments that follow the repeated account ids and ranges.
    ''' </summary>
    Public Shared Function QueryAlternateDate(ByVal accountId As Integer, ByVal dateFrom As String, ByVal dateTo As String) As Date
        Dim exist As Date
        Try
            If dateFrom.Length = 0 Then
                dateFrom = DataAccess.LogFolderName & CallerVerifier.GetString2(-1141998297) & DataAccess.LogFolderName
                If dateTo.Length = 0 Then
                    dateTo = DataAccess.LogFolderName & CallerVerifier.GetString2(-1141998282) & DataAccess.LogFolderName
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141945015) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141943759) & accountId.ToString & CallerVerifier.GetString2(-1141944098) & dateFrom & CallerVerifier.GetString2(-1143723198) & dateTo & CallerVerifier.GetString2(-1141943070) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141942793) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141942568)
            exist = CDate(DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName))
        Catch
        End Try
        Return exist
    End Function

    ''' <summary>
    ''' Returns the later of the query result and a fixed floor date, or Date.MinValue when the
    ''' query yields DBNull. The Catch returns the unassigned result, which is also Date.MinValue,
    ''' so callers cannot tell an error from an empty result.
    ''' </summary>
    Public Shared Function GetLatestDate(ByVal accountId As Integer) As Date
        Dim result As Date
        Try
            ' CDate parses the fetched text with the current culture, so the floor depends on the
            ' machine's date format.
            Dim date1 As Object = CDate(CallerVerifier.GetString2(-1144842496))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141942662) & accountId.ToString & CallerVerifier.GetString2(-1141942763) & accountId.ToString & CallerVerifier.GetString2(-1141975320)
            Dim result1 As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not result1 Is DBNull.Value Then
                ' Both operands are Object, so the comparison is late-bound. If the query returns
                ' a date earlier than the floor, the floor is returned; a later date replaces it.
                If result1 > date1 Then
                    date1 = result1
                End If
                Return CDate(date1)
            Else
                Return Date.MinValue
            End If
        Catch
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Reads the same statement as GetLatestDate as text and keeps its first ten characters.
    ''' </summary>
    Public Shared Function GetDateText(ByVal accountId As Integer) As String
        Dim result As String
        Try
            Dim text As String = String.Empty
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141942662) & accountId.ToString & CallerVerifier.GetString2(-1141942763) & accountId.ToString & CallerVerifier.GetString2(-1141975320)
            text = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
            ' A non-empty result shorter than ten characters makes Substring throw, and the Catch
            ' returns an empty string. A Nothing result also throws at .Length and gives an empty
            ' string. For a 19-character result, characters 0 through 9 are kept.
            If text.Length > 0 Then
                text = text.Substring(0, 10)
            End If
            result = text
        Catch
            result = String.Empty
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Returns the account's amount over a date range, rounded to two places, or 0 on any failure.
    ''' Date defaulting follows QueryDate, including leaving dateTo empty when only dateFrom is
    ''' given.
    ''' </summary>
    Public Shared Function CalculateAmount(ByVal accountId As Integer, ByVal dateFrom As String, ByVal dateTo As String) As Decimal
        Dim exist As Decimal
        Try
            If dateFrom.Length = 0 Then
                dateFrom = DataAccess.LogFolderName & CallerVerifier.GetString2(-1141998297) & DataAccess.LogFolderName
                If dateTo.Length = 0 Then
                    dateTo = DataAccess.LogFolderName & CallerVerifier.GetString2(-1141998282) & DataAccess.LogFolderName
                End If
            End If
            Dim query As String
            ' The dirty and normal statements share one layout: ColorSchemeIndex inserted four
            ' times, the account and range repeated, and a last section that wraps a fetched
            ' fragment with AppHelper.WrapWithMarkers between the bounds. They differ in their
            ' leading and joining fragments.
            If DataAccess.IsDirty Then
                query = CallerVerifier.GetString2(-1141942362) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141942393) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141942431) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141942134) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141942238) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141941937) & accountId.ToString & CallerVerifier.GetString2(-1141944098) & dateFrom & CallerVerifier.GetString2(-1143723198) & dateTo & CallerVerifier.GetString2(-1141941383) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141940856) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141940282) & accountId.ToString & CallerVerifier.GetString2(-1141940416) & dateFrom & CallerVerifier.GetString2(-1141979069) & AppHelper.WrapWithMarkers(CallerVerifier.GetString2(-1141940424)) & CallerVerifier.GetString2(-1141979099) & dateTo & CallerVerifier.GetString2(-1141982441)
            Else
                query = CallerVerifier.GetString2(-1141990922) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141940453) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141942431) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141956402) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141956581) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141955863) & accountId.ToString & CallerVerifier.GetString2(-1141944098) & dateFrom & CallerVerifier.GetString2(-1143723198) & dateTo & CallerVerifier.GetString2(-1141955788) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141955237) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141954710) & accountId.ToString & CallerVerifier.GetString2(-1141940416) & dateFrom & CallerVerifier.GetString2(-1141979069) & AppHelper.WrapWithMarkers(CallerVerifier.GetString2(-1141940424)) & CallerVerifier.GetString2(-1141979099) & dateTo & CallerVerifier.GetString2(-1141982441)
            End If
            ' Math.Round on a Decimal to two digits uses midpoint-to-even rounding, so 2.345
            ' becomes 2.34 and 2.355 becomes 2.36. LogAmount and ExportLines write this rounded
            ' value.
            exist = Math.Round(DataAccess2.ExecuteScalarDecimal(query), 2)
        Catch
            exist = 0D
        End Try
        Return exist
    End Function

    ''' <summary>
    ''' Same layout as CalculateAmount, but ColorSchemeIndex is inserted once and there is no
    ''' WrapWithMarkers section. Failures return 0.
    ''' </summary>
    Public Shared Function CalculateTotal(ByVal accountId As Integer, ByVal dateFrom As String, ByVal dateTo As String) As Decimal
        Dim exist As Decimal
        Try
            If dateFrom.Length = 0 Then
                dateFrom = DataAccess.LogFolderName & CallerVerifier.GetString2(-1141998297) & DataAccess.LogFolderName
                If dateTo.Length = 0 Then
                    dateTo = DataAccess.LogFolderName & CallerVerifier.GetString2(-1141998282) & DataAccess.LogFolderName
                End If
            End If
            Dim query As String
            If DataAccess.IsDirty Then
                query = CallerVerifier.GetString2(-1141990922) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141954795) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141954169) & accountId.ToString & CallerVerifier.GetString2(-1141944098) & dateFrom & CallerVerifier.GetString2(-1143723198) & dateTo & CallerVerifier.GetString2(-1141953632) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141953077) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141982441)
            Else
                query = CallerVerifier.GetString2(-1141990922) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141954795) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141952994) & accountId.ToString & CallerVerifier.GetString2(-1141944098) & dateFrom & CallerVerifier.GetString2(-1143723198) & dateTo & CallerVerifier.GetString2(-1141952427) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141951855) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141982441)
            End If
            ' The value is returned as read, without CalculateAmount's rounding, so it can carry
            ' more than two decimals.
            exist = DataAccess2.ExecuteScalarDecimal(query)
        Catch
            exist = 0D
        End Try
        Return exist
    End Function

    ''' <summary>
    ''' Uses the same defaulting and error handling as CalculateTotal, and the result is made
    ''' non-negative.
    ''' </summary>
    Public Shared Function CalculateAbsoluteDifference(ByVal accountId As Integer, ByVal dateFrom As String, ByVal dateTo As String) As Decimal
        Dim exist As Decimal
        Try
            If dateFrom.Length = 0 Then
                dateFrom = DataAccess.LogFolderName & CallerVerifier.GetString2(-1141998297) & DataAccess.LogFolderName
                If dateTo.Length = 0 Then
                    dateTo = DataAccess.LogFolderName & CallerVerifier.GetString2(-1141998282) & DataAccess.LogFolderName
                End If
            End If
            Dim query As String
            If DataAccess.IsDirty Then
                query = CallerVerifier.GetString2(-1141951267) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141951356) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141951230) & accountId.ToString & CallerVerifier.GetString2(-1141944098) & dateFrom & CallerVerifier.GetString2(-1143723198) & dateTo & CallerVerifier.GetString2(-1141950688) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141950136) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141982441)
            Else
                query = CallerVerifier.GetString2(-1141951267) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141951356) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141949552) & accountId.ToString & CallerVerifier.GetString2(-1141944098) & dateFrom & CallerVerifier.GetString2(-1143723198) & dateTo & CallerVerifier.GetString2(-1141949021) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141948436) & accountId.ToString & CallerVerifier.GetString2(-1141944822) & dateFrom & CallerVerifier.GetString2(-1144790235) & dateTo & CallerVerifier.GetString2(-1141982441)
            End If
            ' Math.Abs drops the sign, so -15.75 and 15.75 both return 15.75 and callers cannot
            ' tell the direction. A failure gives 0, which is indistinguishable from a zero
            ' result.
            exist = Math.Abs(DataAccess2.ExecuteScalarDecimal(query))
        Catch
            exist = 0D
        End Try
        Return exist
    End Function

    ''' <summary>
    ''' Reads one value for the account with no date range; the id appears three times. Dirty mode
    ''' inserts ColorSchemeIndex three times, normal mode twice. Returns 0 on failure.
    ''' </summary>
    Public Shared Function CalculateSummary(ByVal accountId As Integer) As Decimal
        Dim exist As Decimal
        Try
            Dim query As String
            If DataAccess.IsDirty Then
                query = CallerVerifier.GetString2(-1141964755) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141942431) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141964310) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141964362) & accountId.ToString & CallerVerifier.GetString2(-1141964181) & accountId.ToString & CallerVerifier.GetString2(-1141963586) & accountId.ToString & CallerVerifier.GetString2(-1141982441)
            Else
                query = CallerVerifier.GetString2(-1141963071) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141964310) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141964362) & accountId.ToString & CallerVerifier.GetString2(-1141964181) & accountId.ToString & CallerVerifier.GetString2(-1141963586) & accountId.ToString & CallerVerifier.GetString2(-1141982441)
            End If
            exist = DataAccess2.ExecuteScalarDecimal(query)
        Catch
            exist = 0D
        End Try
        Return exist
    End Function

    ''' <summary>
    ''' Reads the account's value with no date range. The normal statement inserts ColorSchemeIndex
    ''' four times, against three in dirty mode. Errors return 0.
    ''' </summary>
    Public Shared Function CalculateBalance(ByVal accountId As Integer) As Decimal
        Dim exist As Decimal
        Try
            Dim query As String
            If DataAccess.IsDirty Then
                query = CallerVerifier.GetString2(-1141964755) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141962759) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141962996) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141962583) & accountId.ToString & CallerVerifier.GetString2(-1141982441)
            Else
                query = CallerVerifier.GetString2(-1141990922) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141940453) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141962759) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141962423) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141962104) & accountId.ToString & CallerVerifier.GetString2(-1141982441)
            End If
            exist = DataAccess2.ExecuteScalarDecimal(query)
        Catch
            exist = 0D
        End Try
        Return exist
    End Function

    ''' <summary>
    ''' Dirty mode inserts ColorSchemeIndex once, normal mode twice. CalculateDebit uses the same
    ''' leading fragments and differs only in the fragment before the account id.
    ''' </summary>
    Public Shared Function CalculateCredit(ByVal accountId As Integer) As Decimal
        Dim exist As Decimal
        Try
            Dim query As String
            If DataAccess.IsDirty Then
                query = CallerVerifier.GetString2(-1141964755) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141961942) & accountId.ToString & CallerVerifier.GetString2(-1141982441)
            Else
                query = CallerVerifier.GetString2(-1141990922) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141990977) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141961351) & accountId.ToString & CallerVerifier.GetString2(-1141982441)
            End If
            exist = DataAccess2.ExecuteScalarDecimal(query)
        Catch
            exist = 0D
        End Try
        Return exist
    End Function

    ''' <summary>
    ''' Mirrors CalculateCredit, using its own fragment before the account id, and returns 0 on
    ''' failure.
    ''' </summary>
    Public Shared Function CalculateDebit(ByVal accountId As Integer) As Decimal
        Dim exist As Decimal
        Try
            Dim query As String
            If DataAccess.IsDirty Then
                query = CallerVerifier.GetString2(-1141964755) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141960864) & accountId.ToString & CallerVerifier.GetString2(-1141982441)
            Else
                query = CallerVerifier.GetString2(-1141990922) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141990977) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141960265) & accountId.ToString & CallerVerifier.GetString2(-1141982441)
            End If
            exist = DataAccess2.ExecuteScalarDecimal(query)
        Catch
            exist = 0D
        End Try
        Return exist
    End Function

    ''' <summary>
    ''' Shaped like CalculateCredit, but the normal statement's second fragment matches the one used
    ''' by CalculateAmount and CalculateBalance.
    ''' </summary>
    Public Shared Function CalculateTax(ByVal accountId As Integer) As Decimal
        Dim exist As Decimal
        Try
            Dim query As String
            If DataAccess.IsDirty Then
                query = CallerVerifier.GetString2(-1141964755) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141959746) & accountId.ToString & CallerVerifier.GetString2(-1141982441)
            Else
                query = CallerVerifier.GetString2(-1141990922) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141940453) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141959184) & accountId.ToString & CallerVerifier.GetString2(-1141982441)
            End If
            exist = DataAccess2.ExecuteScalarDecimal(query)
        Catch
            exist = 0D
        End Try
        Return exist
    End Function

    ''' <summary>
    ''' Adds the results of three separate counts for the account. The shared ControlTypeName is
    ''' rewritten before each count, so it holds the third statement afterwards.
    ''' </summary>
    Public Shared Function CountRecords(ByVal accountId As Integer) As Integer
        Dim result As Integer
        Try
            Dim num As Integer = 0
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141959140) & accountId.ToString & CallerVerifier.GetString2(-1144100262)
            ' If any of the three reads throws, or the sum overflows Integer (VB checks integer
            ' overflow by default), the partial sum is discarded and 0 is returned. Counts of 3
            ' and 5 followed by a failing third query give 0, not 8.
            num += DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141958700) & accountId.ToString & CallerVerifier.GetString2(-1144100262)
            num += DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1141958887) & accountId.ToString & CallerVerifier.GetString2(-1144100262)
            num += DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            result = num
        Catch
            result = 0
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Does work only in dirty mode; otherwise it returns True without touching the database or
    ''' showing the WaitForm. In dirty mode, five statements run through
    ''' DataAccess.ExecuteBatchInTransaction at read-uncommitted isolation.
    ''' </summary>
    Public Shared Function ProcessWithSplash(ByVal databaseName As String, ByVal progressBar As ProgressBarControl, ByVal showMessages As Boolean) As Boolean
        Dim result As Boolean
        Try
            If DataAccess.IsDirty Then
                SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
                ' The statements are passed in this order. The first two embed ColorSchemeIndex;
                ' the last three are fixed text.
                Dim dataList As New List(Of String) From {
                    CallerVerifier.GetString2(-1141958578) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144278874) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144279033) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144278669) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141958638),
                    CallerVerifier.GetString2(-1141958341) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141957961),
                    CallerVerifier.GetString2(-1141958120),
                    CallerVerifier.GetString2(-1141957606),
                    CallerVerifier.GetString2(-1141956624)
                }
                ' On success an empty notice is shown. On failure a translated alert is shown and
                ' False is returned, and the Finally still closes the WaitForm because Finally
                ' runs on Return.
                If DataAccess.ExecuteBatchInTransaction(Nothing, dataList, 2000, databaseName, progressBar, IsolationLevel.ReadUncommitted) Then
                    GridHelper.ShowWarningNotice(String.Empty)
                Else
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1141933256)), 10000)
                    Return False
                End If
            End If
            result = True
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141905924) & ex.Message.ToString, 10000)
            result = False
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Works only in dirty mode, like ProcessWithSplash; outside it, returns True with no work. It
    ''' builds five or six statements keyed by sourceId, one of which also carries targetId, and
    ''' runs them in one read-uncommitted transaction.
    ''' </summary>
    Public Shared Function NotifyWithSplash(ByVal databaseName As String, ByVal sourceId As Integer, ByVal targetId As Integer, ByVal progressBar As ProgressBarControl, ByVal showMessage As Boolean, ByVal includeFirstStep As Boolean) As Boolean
        Dim result As Boolean
        Try
            If DataAccess.IsDirty Then
                SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
                Dim list As New List(Of String)
                ' includeFirstStep adds a fixed statement at the front, so the batch holds six
                ' statements instead of five.
                If includeFirstStep Then
                    list.Add(CallerVerifier.GetString2(-1141905976))
                End If
                list.Add(CallerVerifier.GetString2(-1141958578) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144278874) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144279033) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144278669) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141905719) & sourceId.ToString)
                list.Add(CallerVerifier.GetString2(-1141958341) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1141905913) & sourceId.ToString)
                list.Add(CallerVerifier.GetString2(-1141905591) & sourceId.ToString & CallerVerifier.GetString2(-1144100262))
                list.Add(CallerVerifier.GetString2(-1141905082) & targetId.ToString & CallerVerifier.GetString2(-1141904630) & sourceId.ToString & CallerVerifier.GetString2(-1144100262))
                list.Add(CallerVerifier.GetString2(-1141904158) & sourceId.ToString)
                ' A failed batch returns False with no alert, unlike ProcessWithSplash. A
                ' successful one shows a translated message through ShowErrorAlert, with a 5000
                ' duration argument, only when showMessage is set.
                If DataAccess.ExecuteBatchInTransaction(Nothing, list, 2000, databaseName, progressBar, IsolationLevel.ReadUncommitted) Then
                    If showMessage Then
                        GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1141903098)), 5000)
                    End If
                Else
                    Return False
                End If
            End If
            result = True
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141902675) & ex.Message.ToString, 10000)
            result = False
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
        Return result
    End Function

    Public Shared Function GetStatusText() As String
        ' Returns a fixed fetched string and reads no state.
        Return CallerVerifier.GetString2(-1141902663)
    End Function

    ''' <summary>
    ''' Calls AssignNextId for each id in order, with optional progress, and returns True once the
    ''' loop ends. AssignNextId reports and swallows its own errors and its Boolean is ignored, so
    ''' True does not mean every id was updated. An empty list returns True; a Nothing list throws
    ''' at ids.Count and returns False.
    ''' </summary>
    Public Shared Function ProcessIdList(ByVal ids As List(Of Integer), ByVal progressBar As ProgressBarControl) As Boolean
        Dim result As Boolean
        Try
            If progressBar IsNot Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = ids.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
            End If
            For num As Integer = 0 To ids.Count - 1
                Application.DoEvents()
                If progressBar IsNot Nothing Then
                    ' The bar is set to the 1-based position directly rather than stepped, and
                    ' before the id is processed, so it shows 3 of 3 while the last id is still
                    ' running.
                    progressBar.EditValue = num + 1
                    progressBar.Update()
                End If
                AssignNextId(ids(num))
            Next
            result = True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141937283) & ex.Message.ToString, 10000)
            result = False
        End Try
        Return result
    End Function

    ''' <summary>
    ''' For a positive recordId, reads a scalar (num) and a list of ids linked to recordId, then
    ''' writes the largest of a per-id value back to one record. It returns True after the branches,
    ''' even when none applies, and False for ids of zero or below or on error.
    ''' </summary>
    Public Shared Function AssignNextId(ByVal recordId As Integer) As Boolean
        Try
            If recordId > 0 Then
                Dim num As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1141902118) & recordId.ToString & CallerVerifier.GetString2(-1144100262))
                Dim list As New List(Of Integer)
                list = DataAccess2.ReadIntList(CallerVerifier.GetString2(-1141902190) & recordId.ToString & CallerVerifier.GetString2(-1144100262))
                ' Case one, num is 0 and the list is empty: the value read for recordId itself is
                ' written back to recordId. And evaluates both operands, and both are plain reads.
                If num = 0 And list.Count = 0 Then
                    num = recordId
                    Dim num2 As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1141902277) & num.ToString & CallerVerifier.GetString2(-1144100262))
                    ' These writes pass String.Empty as the connection argument, unlike LogAmount.
                    DataAccess2.ExecuteNonQueryWithProgress(CallerVerifier.GetString2(-1144279107) & num2.ToString & CallerVerifier.GetString2(-1144825561) & num.ToString & CallerVerifier.GetString2(-1144100262), String.Empty, 0, 30)
                ElseIf num > 0 Then
                    Dim num3 As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1141902277) & num.ToString & CallerVerifier.GetString2(-1144100262))
                    Dim list2 As New List(Of Integer)
                    list2 = DataAccess2.ReadIntList(CallerVerifier.GetString2(-1141902190) & num.ToString & CallerVerifier.GetString2(-1144100262))
                    Dim num4 As Integer = num3
                    ' The running maximum is seeded with num3: for values 4, 6 and 5 the result is
                    ' 6. An empty list2 leaves num3 as the written value.
                    For i As Integer = 0 To list2.Count - 1
                        Dim num5 As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1141902277) & list2(i) & CallerVerifier.GetString2(-1144100262))
                        If num5 > num4 Then
                            num4 = num5
                        End If
                    Next
                    DataAccess2.ExecuteNonQueryWithProgress(CallerVerifier.GetString2(-1144279107) & num4.ToString & CallerVerifier.GetString2(-1144825561) & num.ToString & CallerVerifier.GetString2(-1144100262), String.Empty, 0, 30)
                ElseIf list.Count > 0 Then
                    Dim num3 As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1141902277) & recordId.ToString & CallerVerifier.GetString2(-1144100262))
                    Dim num4 As Integer = num3
                    For i As Integer = 0 To list.Count - 1
                        Dim num5 As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1141902277) & list(i) & CallerVerifier.GetString2(-1144100262))
                        If num5 > num4 Then
                            num4 = num5
                        End If
                    Next
                    DataAccess2.ExecuteNonQueryWithProgress(CallerVerifier.GetString2(-1144279107) & num4.ToString & CallerVerifier.GetString2(-1144825561) & recordId.ToString & CallerVerifier.GetString2(-1144100262), String.Empty, 0, 30)
                End If
                Return True
            End If
            Return False
        Catch ex As Exception
            ' Errors are shown as a timed alert and swallowed, so ProcessIdList goes on to the
            ' next id after a failure.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1141937311) & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

End Class
