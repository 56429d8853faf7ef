' Builds database command text by joining fragments from CallerVerifier.GetString2 with ids, keys,
' amounts and messages, then runs it on one of two back ends picked by DataAccess.IsDirty:
' SqlClient through DataAccess when set, OleDb through DataAccess2 otherwise. The batch methods
' collect scripts into a list while stepping an optional ProgressBarControl, then hand the whole
' list to DataAccess2.RunScriptsWithProgressAndSql in one call. The Log methods run one command,
' through a commit-style call when commit is True and a transaction-style call otherwise. Many
' methods stage their text in DataAccess.ControlTypeName, so each call overwrites that shared
' holder. The Import methods read a list inside a DevExpress wait form that their Finally blocks
' close.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class ExportHelper

    ''' <summary>
    ''' Overload for ids held as strings: each id must parse through CInt, because it is passed to
    ''' LoadJoinedColumn. A non-numeric id throws, ends the loop and returns False. Returns True
    ''' only when the script runner reports success.
    ''' </summary>
    Public Shared Function RunIdReportWithProgress(ByVal ids As List(Of String), ByVal showMessage As Boolean, ByVal progressBar As ProgressBarControl) As Boolean
        Try
            ' The progress bar is optional. With Step 1 and Maximum equal to ids.Count, one
            ' PerformStep per id fills it exactly, so 4 ids take 4 steps to reach 100%.
            If progressBar IsNot Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = ids.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
            End If
            Dim i As Integer
            Dim scripts As New List(Of String)
            For i = 0 To ids.Count - 1
                ' One script per id. LoadJoinedColumn runs its own query for that id before the
                ' text is built, so the query count is one lookup per id plus the final batch. The
                ' IIf tests the same IsDirty flag that LoadJoinedColumn tests, so fragment choice
                ' and back end stay in step.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143892134) & LoadJoinedColumn(CInt(ids(i))) & CallerVerifier.GetString2(-1144099705) & ids(i) & CallerVerifier.GetString2(-1144100262)
                scripts.Add(DataAccess.ControlTypeName)
                If progressBar IsNot Nothing Then
                    progressBar.PerformStep()
                    progressBar.Update()
                End If
                ' Lets the UI repaint and handle input between per-id lookups, since the whole
                ' loop runs on the calling thread.
                Application.DoEvents()
            Next
            ' All scripts run in one call, after every lookup is done. The same progress bar is
            ' passed on to the runner.
            If DataAccess2.RunScriptsWithProgressAndSql(Nothing, scripts, 300, progressBar, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                If showMessage Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144942850)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return True
            End If
        Catch ex As Exception
            ' The error text is concatenated as is. Only the caption is translated. With
            ' showMessage False, failures are silent and the method simply returns False.
            If showMessage Then XtraMessageBox.Show(CallerVerifier.GetString2(-1143892180) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        ' Reached when the runner returns False, which gives the same result as an exception but
        ' with no message.
        Return False
    End Function

    ''' <summary>
    ''' Reads every value in the first column of a query for id and joins them into one string,
    ''' escaping each value through AppHelper.EscapeQuotes. Returns an empty string when there are
    ''' no rows. Both readers are declared outside the Try so that Finally can close whichever one
    ''' was opened.
    ''' </summary>
    Public Shared Function LoadJoinedColumn(ByVal id As Integer) As String
        Dim result As String
        Dim sqlReader As SqlDataReader = Nothing
        Dim oleReader As OleDbDataReader = Nothing
        Try
            result = String.Empty
            Dim sql As String = CallerVerifier.GetString2(-1143892168) & id.ToString & CallerVerifier.GetString2(-1144100262)
            ' The SqlClient reader is used when IsDirty is set, otherwise the OleDb reader. Both
            ' branches run the same text, so the fragments must suit both back ends.
            If DataAccess.IsDirty Then
                sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)
                If sqlReader.HasRows Then
                    While sqlReader.Read
                        ' CStr on a database null throws an InvalidCastException. That exception
                        ' passes through Finally to the caller, because this method has no Catch.
                        result = result & AppHelper.EscapeQuotes(CStr(sqlReader(0))) & CallerVerifier.GetString2(-1144066343)
                    End While
                    ' Runs only after at least one row was appended, so the string is never empty
                    ' here. Remove(Length - 1, 1) drops its last character, the tail of the
                    ' separator added after the final value.
                    result = result.Remove(result.Length - 1, 1)
                End If
            Else
                oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, sql, True)
                If oleReader.HasRows Then
                    While oleReader.Read
                        result = result & AppHelper.EscapeQuotes(CStr(oleReader(0))) & CallerVerifier.GetString2(-1144066343)
                    End While
                    result = result.Remove(result.Length - 1, 1)
                End If
            End If
            Return result
        Finally
            ' Closes the reader even when reading or casting throws, so the connection behind it
            ' is released before the exception reaches the caller.
            If sqlReader IsNot Nothing Then sqlReader.Close()
            If oleReader IsNot Nothing Then oleReader.Close()
        End Try
    End Function

    ''' <summary>
    ''' Builds one command for a single id from LoadJoinedColumn's joined values and runs it through
    ''' the OleDb-side DataAccess2 runner on both back ends. Every exception is swallowed, so
    ''' callers get no sign of failure.
    ''' </summary>
    Public Shared Sub LogItemStatus(ByVal id As Integer)
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143891739) & LoadJoinedColumn(id) & CallerVerifier.GetString2(-1144099705) & id.ToString & CallerVerifier.GetString2(-1144100262)
            DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs one fixed command, assembled from fragments. commit selects ExecuteNonQueryReport on
    ''' the open DataAccess.Connection, or ExecuteNonQueryTransactionAt on the connection string. On
    ''' the OleDb side, commit selects ExecuteWithStatus or ExecuteNonQueryWithProgress. Errors
    ''' appear as a timed alert rather than being raised.
    ''' </summary>
    Public Shared Sub LogSessionState(ByVal commit As Boolean)
        Try
            If DataAccess.IsDirty Then
                ' Inside this branch IsDirty is already True, so the IIf always takes its first
                ' fragment.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1143599649) & CallerVerifier.GetString2(-1143891767) & CallerVerifier.GetString2(-1143891758)
                If commit Then
                    DataAccess.ExecuteNonQueryReport(DataAccess.ControlTypeName, DataAccess.Connection, 30, True, False)
                Else
                    DataAccess.ExecuteNonQueryTransactionAt(DataAccess.ControlTypeName, DataAccess.ConnectionString, 0, 30)
                End If
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143891786)
                If commit Then
                    DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, False, True)
                Else
                    DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143891249) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Logs message by appending it raw to the command text. Whitespace-only messages do nothing. A
    ''' Nothing message throws on Trim, and that exception ends in the timed alert.
    ''' </summary>
    Public Shared Sub LogMessageEntry(ByVal message As String, ByVal commit As Boolean, ByVal showResult As Boolean)
        Try
            If message.Trim.Length = 0 Then Exit Sub
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1143599649) & CallerVerifier.GetString2(-1143891767) & CallerVerifier.GetString2(-1143891237) & message
                If commit Then
                    ' showResult reaches only this commit call on the SqlClient path. The other
                    ' three paths ignore it.
                    DataAccess.ExecuteNonQueryReport(DataAccess.ControlTypeName, DataAccess.Connection, 30, True, showResult)
                Else
                    DataAccess.ExecuteNonQueryTransactionAt(DataAccess.ControlTypeName, DataAccess.ConnectionString, 0, 30)
                End If
            Else
                ' On the OleDb side the message follows a different single prefix fragment.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143891278) & message
                If commit Then
                    DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, False, True)
                Else
                    DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143890698) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Reads an integer list with a fixed query and passes it to SendIntBatch with showMessage
    ''' True. Any exception is dropped silently.
    ''' </summary>
    Public Shared Sub ImportIdsWithSplash(ByVal progressBar As ProgressBarControl)
        Try
            ' The last argument False lets ShowForm return quietly if a wait form is already open
            ' rather than throwing.
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143892073)
            Dim ids As New List(Of Integer)
            ids = DataAccess2.ReadIntList(DataAccess.ControlTypeName)
            SendIntBatch(ids, True, progressBar)
        Catch ex As Exception
        Finally
            ' CloseForm(False) does not throw when no form is open, so this Finally is harmless
            ' even if ShowForm failed.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same dispatch as LogSessionState, but each back end runs a single fixed command. The
    ''' SqlClient command here is also the first script that RunIdReportWithProgress queues for
    ''' integer ids.
    ''' </summary>
    Public Shared Sub LogSessionFlag(ByVal commit As Boolean)
        Try
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143890750)
                If commit Then
                    DataAccess.ExecuteNonQueryReport(DataAccess.ControlTypeName, DataAccess.Connection, 30, True, False)
                Else
                    DataAccess.ExecuteNonQueryTransactionAt(DataAccess.ControlTypeName, DataAccess.ConnectionString, 0, 30)
                End If
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143890216)
                If commit Then
                    DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, False, True)
                Else
                    DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142005608) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' message is used only when IsDirty is set. The OleDb branch runs the same fixed command as
    ''' LogSessionFlag and ignores both message and showResult.
    ''' </summary>
    Public Shared Sub LogTextMessage(ByVal message As String, ByVal commit As Boolean, ByVal showResult As Boolean)
        Try
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142005612) & message
                If commit Then
                    DataAccess.ExecuteNonQueryReport(DataAccess.ControlTypeName, DataAccess.Connection, 30, True, showResult)
                Else
                    DataAccess.ExecuteNonQueryTransactionAt(DataAccess.ControlTypeName, DataAccess.ConnectionString, 0, 30)
                End If
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143890216)
                If commit Then
                    DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, False, True)
                Else
                    DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, 0, 30)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143015140) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Overload for integer ids, run inside a wait form. With IsDirty set it queues two fixed
    ''' scripts and ignores ids, so the bar never steps. Otherwise it queues one script per id plus
    ''' one per id and key pair.
    ''' </summary>
    Public Shared Function RunIdReportWithProgress(ByVal ids As List(Of Integer), ByVal showMessage As Boolean, ByVal progressBar As ProgressBarControl) As Boolean
        Try
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            If progressBar IsNot Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = ids.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
            End If
            Dim i As Integer
            Dim scripts As New List(Of String)
            If DataAccess.IsDirty Then
                ' The first of the two queued scripts is the same fixed command that
                ' LogSessionFlag runs on this back end.
                scripts.Add(CallerVerifier.GetString2(-1143890750))
                scripts.Add(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & CallerVerifier.GetString2(-1144277634) & CallerVerifier.GetString2(-1144277379) & CallerVerifier.GetString2(-1144277136) & CallerVerifier.GetString2(-1144276866) & CallerVerifier.GetString2(-1143599649) & CallerVerifier.GetString2(-1143891767) & CallerVerifier.GetString2(-1143891758))
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144486150)
                Dim j As Integer
                Dim keys As New List(Of Integer)
                keys = DataAccess2.ReadIntList(DataAccess.ControlTypeName)
                ' Only the inner loop steps the bar, so Maximum becomes ids.Count × keys.Count.
                ' For example, 3 ids and 4 keys take 12 steps and queue 3 + 12 = 15 scripts. With
                ' no keys, the bar never advances.
                If progressBar IsNot Nothing Then progressBar.Properties.Maximum = ids.Count * keys.Count
                For i = 0 To ids.Count - 1
                    ' CStr formats the decimal from ReadDecimalForId with the current culture, so
                    ' the result goes through AppHelper.NormalizeDecimalPoint before it is put
                    ' into command text.
                    scripts.Add(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144277653) & AppHelper.NormalizeDecimalPoint(CStr(ReadDecimalForId(ids(i)))) & CallerVerifier.GetString2(-1144132016) & ids(i) & CallerVerifier.GetString2(-1144100262))
                    For j = 0 To keys.Count - 1
                        ' The amount for each pair comes from FetchPairAmount(id, key), so this
                        ' inner loop makes one lookup per pair before anything is written.
                        scripts.Add(CallerVerifier.GetString2(-1144486303) & AppHelper.NormalizeDecimalPoint(CStr(FetchPairAmount(ids(i), keys(j)))) & CallerVerifier.GetString2(-1144486308) & ids(i) & CallerVerifier.GetString2(-1144486352) & keys(j) & CallerVerifier.GetString2(-1144051193))
                        If progressBar IsNot Nothing Then
                            progressBar.PerformStep()
                            progressBar.Update()
                        End If
                        Application.DoEvents()
                    Next
                Next
            End If
            If DataAccess2.RunScriptsWithProgressAndSql(Nothing, scripts, 300, progressBar, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                ' Success is reported through a translated warning notice rather than a message
                ' box. Errors below always show a timed alert, whatever showMessage is.
                If showMessage Then GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1142005125)))
                Return True
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142004744) & ex.Message.ToString, 10000)
            Return False
        Finally
            ' Closes the wait form on every exit path, including the Return statements inside the
            ' Try.
            SplashScreenManager.CloseForm(False)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Reads the id list, with the same query as ImportIdsWithSplash, and the key list, with the
    ''' same query RunIdReportWithProgress uses for keys. Both go to RunPairwiseComparison. Failures
    ''' are swallowed and the wait form is closed in Finally.
    ''' </summary>
    Public Shared Sub ImportPairedListsWithSplash(ByVal progressBar As ProgressBarControl)
        Try
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143892073)
            Dim ids As New List(Of Integer)
            ids = DataAccess2.ReadIntList(DataAccess.ControlTypeName)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144486150)
            Dim keys As New List(Of Integer)
            keys = DataAccess2.ReadIntList(DataAccess.ControlTypeName)
            RunPairwiseComparison(ids, keys, True, progressBar)
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Queues one command per id, picking the fragments by back end. useCondition adds an extra
    ''' back-end-specific fragment to every command. Otherwise condition stays empty and adds
    ''' nothing.
    ''' </summary>
    Public Shared Function ProcessIdListWithOptions(ByVal ids As List(Of Integer), ByVal showMessage As Boolean, ByVal progressBar As ProgressBarControl, ByVal useCondition As Boolean) As Boolean
        Try
            If progressBar IsNot Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = ids.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
            End If
            Dim i As Integer
            Dim condition As String
            Dim scripts As New List(Of String)
            condition = String.Empty
            For i = 0 To ids.Count - 1
                ' Tested on every pass, although the flag is the same for the whole loop. The id
                ' is appended last, straight after the fixed fragment.
                If DataAccess.IsDirty Then
                    If useCondition Then condition = CallerVerifier.GetString2(-1142004748)
                    scripts.Add(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143834292) & CallerVerifier.GetString2(-1142004890) & condition & CallerVerifier.GetString2(-1142004963) & ids(i))
                Else
                    If useCondition Then condition = CallerVerifier.GetString2(-1142004508)
                    scripts.Add(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143833965) & CallerVerifier.GetString2(-1143834057) & condition & CallerVerifier.GetString2(-1142004963) & ids(i))
                End If
                If progressBar IsNot Nothing Then
                    progressBar.PerformStep()
                    progressBar.Update()
                End If
                Application.DoEvents()
            Next
            ' Returns True only when the runner succeeds. With showMessage False, an exception
            ' just returns False.
            If DataAccess2.RunScriptsWithProgressAndSql(Nothing, scripts, 300, progressBar, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                If showMessage Then GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1142004589)))
                Return True
            End If
        Catch ex As Exception
            If showMessage Then XtraMessageBox.Show(CallerVerifier.GetString2(-1142004684) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Returns the integer scalar for id. Any exception yields 0, which a caller cannot tell apart
    ''' from a stored 0.
    ''' </summary>
    Public Shared Function GetCodeValue(ByVal id As Integer) As Integer
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142004736) & id & CallerVerifier.GetString2(-1144253922)
            Return DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Shared Function GetSecondaryCodeValue(ByVal id As Integer) As Integer
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142004293) & id & CallerVerifier.GetString2(-1144253922)
            Return DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Like GetCodeValue, but the text also embeds DataAccess.AppDataFolderName, so the result
    ''' depends on that current setting. Failures return 0.
    ''' </summary>
    Public Shared Function GetScopedCodeValue(ByVal id As Integer) As Integer
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142004409) & id & CallerVerifier.GetString2(-1143812355) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144153456)
            Return DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same shape as GetScopedCodeValue, with different fragments around id and the folder name.
    ''' Failures return 0.
    ''' </summary>
    Public Shared Function GetRegionCodeValue(ByVal id As Integer) As Integer
        Try
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142003975) & id & CallerVerifier.GetString2(-1143567821) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1144153456)
            Return DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Reads a string list and passes it to the SendIntBatch overload that accepts strings. Errors
    ''' are swallowed and the wait form is closed in Finally.
    ''' </summary>
    Public Shared Sub ImportNamesWithSplash(ByVal progressBar As ProgressBarControl)
        Try
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142004092)
            Dim names As New List(Of String)
            names = DataAccess2.ReadStringList(DataAccess.ControlTypeName)
            SendIntBatch(names, True, progressBar)
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a second string list with its own query and sends it through SendStringBatchAlt under
    ''' the same wait form and error rules.
    ''' </summary>
    Public Shared Sub ImportLabelsWithSplash(ByVal progressBar As ProgressBarControl)
        Try
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142004111)
            Dim labels As New List(Of String)
            labels = DataAccess2.ReadStringList(DataAccess.ControlTypeName)
            SendStringBatchAlt(labels, True, progressBar)
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Processes ids from startId to endId in windows, running two commands per window. The
    ''' progress bar is required here: Nothing throws on first use, and the exception is caught as
    ''' an error.
    ''' </summary>
    Public Shared Sub RunRangeExportWithProgress(ByVal startId As Integer, ByVal endId As Integer, ByVal showMessage As Boolean, ByVal progressBar As ProgressBarControl, ByVal fileName As String)
        Try
            Dim sql, connection As String
            ' An empty fileName selects DataAccess2.ExtraConnectionString; otherwise fileName
            ' itself is used as the connection. A Nothing fileName throws on Length.
            If fileName.Length = 0 Then
                connection = DataAccess2.ExtraConnectionString
            Else
                connection = fileName
            End If
            ' An endId of 0 means the end is fetched by a scalar query on the chosen connection.
            ' On the SqlClient path, that connection is used only here.
            If endId = 0 Then endId = DataAccess2.ExecuteIntQuery(CallerVerifier.GetString2(-1143855359), connection, String.Empty)
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = endId
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0
            Dim fromId, toId As Long
            Dim batchSize As Integer = 500
            ' The wait form opens only after the end id is known and the bar is set up, so a
            ' failure in that lookup shows no splash.
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            fromId = startId
            ' fromId and toId are Long, so adding batchSize cannot overflow even when endId is
            ' near Integer.MaxValue.
            toId = fromId + batchSize
            ' Windows start at fromId and run to fromId + 500, and the next one starts at toId +
            ' 1. With startId 1 and endId 1200 that gives (1,501), (502,1002) and (1003,1503), and
            ' the loop stops at 1504.
            Do Until fromId > endId
                If DataAccess.IsDirty Then
                    sql = CallerVerifier.GetString2(-1144354088) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354208) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144353827) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144354043) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142004183) & fromId.ToString & CallerVerifier.GetString2(-1142003854) & toId.ToString & CallerVerifier.GetString2(-1144100262)
                    ' On the SqlClient path both commands use DataAccess.ConnectionString and
                    ' ignore the connection chosen from fileName.
                    DataAccess.ExecuteNonQueryTransactionAt(sql, DataAccess.ConnectionString, 0, 300)
                    ' The second command uses the same prefix fragment on both back ends. Only the
                    ' runner and the connection differ.
                    sql = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142003882) & fromId.ToString & CallerVerifier.GetString2(-1142003854) & toId.ToString & CallerVerifier.GetString2(-1144100262)
                    DataAccess.ExecuteNonQueryTransactionAt(sql, DataAccess.ConnectionString, 0, 300)
                Else
                    sql = CallerVerifier.GetString2(-1144349287) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348982) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144349090) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1144348738) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144348928), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142003954) & fromId.ToString & CallerVerifier.GetString2(-1142003854) & toId.ToString & CallerVerifier.GetString2(-1144100262)
                    DataAccess2.ExecuteNonQueryInTransaction(sql, connection, 0, 300, String.Empty)
                    sql = CallerVerifier.GetString2(-1144353437) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142003882) & fromId.ToString & CallerVerifier.GetString2(-1142003854) & toId.ToString & CallerVerifier.GetString2(-1144100262)
                    DataAccess2.ExecuteNonQueryInTransaction(sql, connection, 0, 300, String.Empty)
                End If
                Application.DoEvents()
                ' The bar is set to the window end rather than stepped. The last window's toId can
                ' pass endId, and so pass Maximum.
                progressBar.EditValue = toId
                progressBar.Update()
                fromId = toId + 1
                toId = fromId + batchSize
            Loop
            ' Closed before the message box so the box is not hidden behind the wait form. The
            ' second CloseForm(False) in Finally does not throw once it is closed.
            SplashScreenManager.CloseForm(False)
            If showMessage Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144140646)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Errors are shown only when showMessage is True. Otherwise they are swallowed and the
            ' windows already run remain applied.
            If showMessage Then XtraMessageBox.Show(CallerVerifier.GetString2(-1142003582) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Class
