' Moves data between databases and reports each step to an optional log grid and progress bar.
' IsSyncConfigured decides from two stored settings and one entry of FormLauncher.CodeChars
' whether sync mode applies, and several aliases return that same answer. ExportRelatedRecords
' reads the rows for one ikaId and hands each row to ExportHelper.ExportGridRows. TransferRecords
' and TransferMasterTables read from a source connection, turn each row into an SQL statement, and
' send the whole list to the destination in one DataAccess.ExecuteBatchInTransaction call after an
' optional prompt. Each of the three transfer methods catches its own exceptions, closes the wait
' form, logs, alerts and returns False rather than throwing.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataImportHelper

    Private Shared _currentRow As DataRow
    Private Shared _previousRow As DataRow

    ''' <summary>
    ''' Set once, when the class is first used, from the CallerVerifier.GetString2 lookup. Because
    ''' it is a public shared field, any caller can reassign it for every later user.
    ''' </summary>
    Public Shared ImportRootPath As String = CallerVerifier.GetString2(-1141924204)

    ''' <summary>
    ''' Returns an Object that holds a Boolean, and with Option Strict Off the aliases below convert
    ''' it implicitly. All three tests must pass. A missing first setting returns the default False,
    ''' which compares equal to 0, so an absent value passes the first test. The second setting
    ''' defaults to empty and must be non-empty. The entry at index 3 of FormLauncher.CodeChars must
    ''' match a stored string.
    ''' </summary>
    Public Shared Function IsSyncConfigured() As Object
        Try
            ' The line uses And, not AndAlso, so all three lookups run on every call. An exception
            ' from any of them, for instance when CodeChars has no entry at index 3, goes to the
            ' Catch and yields False instead of propagating.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1141924278), False) = 0 And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1141924271), String.Empty) <> String.Empty And CStr(FormLauncher.CodeChars(3)) = CallerVerifier.GetString2(-1144101506) Then Return True
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Whether this database is a branch that syncs with the central one (IsSyncConfigured), under
    ''' the names the editors use when they turn editing off for a synced branch.
    ''' </summary>
    Public Shared Function IsReadOnlyMode() As Boolean
        Return IsSyncConfigured()
    End Function

    ''' <summary>
    ''' Each alias calls IsSyncConfigured again, so a change to the stored settings shows up on the
    ''' next call because nothing is cached.
    ''' </summary>
    Public Shared Function IsReadOnlyUser() As Boolean
        Return IsSyncConfigured()
    End Function

    ''' <summary>
    ''' No running process is checked here. The result is the same settings test that the other
    ''' aliases use.
    ''' </summary>
    Public Shared Function IsSyncRunning() As Boolean
        Return IsSyncConfigured()
    End Function

    Public Shared Function IsSyncActive() As Boolean
        Return IsSyncConfigured()
    End Function

    ''' <summary>
    ''' Returns a Boolean, not a state value. True means the sync settings test passed.
    ''' </summary>
    Public Shared Function GetSyncState() As Boolean
        Return IsSyncConfigured()
    End Function

    ''' <summary>The name the account form uses for SyncBranchToCentral.</summary>
    Public Shared Function SyncDatabaseWithOptions(ByVal sourceConnectionString As String, ByVal targetConnectionString As String, ByVal branchNumber As Integer, ByVal logGrid As GridView, ByVal progressBar As ProgressBarControl, ByVal confirmBeforeSave As Boolean, ByVal showMessages As Boolean, ByVal syncInfo As Boolean, ByVal syncUnits As Boolean) As Boolean
        ' Forwards all nine arguments unchanged and in the same order, so the two names behave
        ' identically.
        Return SyncBranchToCentral(sourceConnectionString, targetConnectionString, branchNumber, logGrid, progressBar, confirmBeforeSave, showMessages, syncInfo, syncUnits)
    End Function

    ''' <summary>
    ''' Exports the records that belong to one ikaId, one row at a time, and logs a success or
    ''' failure line for each row. grdv and pbr may be Nothing, because every use of them is
    ''' guarded. A row whose export returns False is logged and then passed over; only an exception
    ''' stops the loop.
    ''' </summary>
    Public Shared Function ExportRelatedRecords(ByVal index As Integer, ByVal ikaId As Integer, ByVal grdv As GridView, ByVal pbr As DevExpress.XtraEditors.ProgressBarControl, ByVal showMessage As Boolean) As Boolean

        '共通：プロシージャ内で使用する変数の宣言
        Dim strSql As String = String.Empty     'SQL文格納

        ' Collects a timestamped copy of each log line alongside the grid log. It lives only for
        ' the length of this call.
        Dim strSyoriXmlHozon As String = String.Empty

        Dim tbl取得結果 As DataTable

        Dim str変更後取得値 As String

        Try
            If grdv IsNot Nothing Then GridHelper.BindNoteColumn(grdv.GridControl, grdv, False)

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1141924290), grdv, Nothing, String.Empty, True)

            ' The wait form covers only the count query. It is closed before the per-row loop,
            ' which shows progress through pbr instead.
            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)

            '事前に対象全件数を取得するSQL（SELECTしてRowsを取得する）
            strSql = CallerVerifier.GetString2(-1141923881) & ikaId.ToString() & CallerVerifier.GetString2(-1144100262)

            ' ikaId is an Integer, so it adds only digits, plus a leading minus sign if negative,
            ' to the concatenated query text.
            tbl取得結果 = DataAccess.FillDataTableFromConnString(strSql, CallerVerifier.GetString2(-1144031639), DataAccess.ConnectionString)

            ' Makes the key column the primary key. Duplicate or null values in that column throw
            ' here, and the Catch turns that into a False result before any row is exported.
            tbl取得結果.PrimaryKey = New DataColumn() {tbl取得結果.Columns(CallerVerifier.GetString2(-1144101327))}

            SplashScreenManager.CloseForm(False)

            'プログラスバー最大値
            If pbr IsNot Nothing Then
                pbr.Properties.Step = 1
                pbr.Properties.PercentView = True
                ' Maximum is the row count and Step is 1, so each pass through the loop moves the
                ' bar one row. With 40 rows the bar reads 25% after the tenth row. With no rows,
                ' Maximum and Minimum are both 0 and the loop does not run.
                pbr.Properties.Maximum = tbl取得結果.Rows.Count
                pbr.Properties.Minimum = 0
                pbr.EditValue = 0
            End If

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142136785)), tbl取得結果.Rows.Count), grdv, Nothing, String.Empty, True)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142136785)), tbl取得結果.Rows.Count), CallerVerifier.GetString2(-1144108132))


            ' Rows are exported in the order the query returned them. Each export is independent,
            ' so a failure on one row does not affect the later rows.
            For Each drej As DataRow In tbl取得結果.Rows

                If pbr IsNot Nothing Then
                    pbr.PerformStep()
                    ' Repaints the bar at once, because the loop does not return to the message
                    ' loop between rows.
                    pbr.Update()
                End If

                ' Five row values fill the placeholders of a translated template. String.Format
                ' writes a DBNull as empty text, so a missing value here does not throw.
                str変更後取得値 = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142136336)), drej(CallerVerifier.GetString2(-1144149968)), drej(CallerVerifier.GetString2(-1144123753)), drej(CallerVerifier.GetString2(-1144133894)), drej(CallerVerifier.GetString2(-1142136537)), drej(CallerVerifier.GetString2(-1144256242)))


                ' Three row values are cast with CInt, CStr and CInt. A DBNull in any of them
                ' throws InvalidCastException, which ends the whole export through the Catch
                ' instead of passing over just that row.
                If ExportHelper.ExportGridRows(CInt(drej(CallerVerifier.GetString2(-1144862522))), CStr(drej(CallerVerifier.GetString2(-1144133894))), CInt(drej(CallerVerifier.GetString2(-1144232469))), False, grdv) Then
                    str変更後取得値 = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142136566)), drej(CallerVerifier.GetString2(-1144149968)), drej(CallerVerifier.GetString2(-1144123753)), drej(CallerVerifier.GetString2(-1144133894)), drej(CallerVerifier.GetString2(-1142136537)), drej(CallerVerifier.GetString2(-1144256242)))

                    If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(str変更後取得値, grdv, Nothing, String.Empty, True)

                    strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(str変更後取得値, CallerVerifier.GetString2(-1144108132))
                Else

                    str変更後取得値 = String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142136221)), drej(CallerVerifier.GetString2(-1144149968)), drej(CallerVerifier.GetString2(-1144123753)), drej(CallerVerifier.GetString2(-1144133894)), drej(CallerVerifier.GetString2(-1142136537)), drej(CallerVerifier.GetString2(-1144256242)))

                    If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(str変更後取得値, grdv, Nothing, String.Empty, True)

                    strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(str変更後取得値, CallerVerifier.GetString2(-1144108132))


                End If

            Next

            SplashScreenManager.CloseForm(False)

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1144140646)), grdv, Nothing, String.Empty, True)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1144140646)), CallerVerifier.GetString2(-1144108132))

            ' True means only that the loop completed. It does not mean every row was exported,
            ' because a failed row only adds a failure line to the log.
            Return True
        Catch ex As Exception

            ' Closing the wait form here covers exceptions raised while it is still open, such as
            ' one from the count query or from setting the primary key.
            SplashScreenManager.CloseForm(False)

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143024569) & ex.Message.ToString(), grdv, Nothing, String.Empty, True)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1143024569) & ex.Message.ToString(), CallerVerifier.GetString2(-1144108132))


            ' The alert is shown whatever showMessage says, so a caller that passes False still
            ' sees it when an exception occurs.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143024569) & ex.Message.ToString(), 10000)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1143024569) & ex.Message.ToString(), CallerVerifier.GetString2(-1144108132))


            Return False
        End Try


    End Function

    ''' <summary>
    ''' Checks both connections, reads the rows from the source, builds one SQL statement per row,
    ''' optionally asks for confirmation, and then sends the statements to the destination in one
    ''' batch call. Nothing is sent to the destination before that call, so every earlier return
    ''' leaves the destination unchanged.
    ''' </summary>
    Public Shared Function TransferRecords(ByVal destConnStr As String, ByVal srcConnStr As String, ByVal mode As Integer, ByVal allRecords As Boolean, ByVal ikaId As Integer, ByVal grdv As GridView, ByVal pbr As DevExpress.XtraEditors.ProgressBarControl, ByVal confirm As Boolean, ByVal showMessage As Boolean) As Boolean

        '共通：プロシージャ内で使用する変数の宣言
        Dim strSql As String = String.Empty     'SQL文格納

        Dim strSyoriXmlHozon As String = String.Empty

        Dim tbl取得結果 As DataTable

        Try
            If grdv IsNot Nothing Then GridHelper.BindNoteColumn(grdv.GridControl, grdv, False)

            ' The destination is tested before the source, so when both are unreachable only the
            ' destination failure is reported. showMessage controls only the message box; the
            ' method returns False either way.
            If DataAccess.TestConnectionString(destConnStr, False) = False Then
                If showMessage Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142135848)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143948528)), CallerVerifier.GetString2(-1144108132))
                Return False
            End If

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142135941)), grdv, Nothing, String.Empty, True)

            If DataAccess.TestConnectionString(srcConnStr, False) = False Then
                If showMessage Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142136062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142136062)), CallerVerifier.GetString2(-1144108132))
                Return False
            End If

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142135645)), grdv, Nothing, String.Empty, True)

            Dim sqlList As New List(Of String)

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142135730)), grdv, Nothing, String.Empty, True)

            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)

            ' When allRecords is True, every row is read regardless of ikaId. When it is False,
            ' the read is limited to ikaId, which is concatenated into the query text.
            If allRecords Then
                strSql = CallerVerifier.GetString2(-1142135327)
            Else
                strSql = CallerVerifier.GetString2(-1142135429) & ikaId.ToString() & CallerVerifier.GetString2(-1144100262)
            End If

            tbl取得結果 = DataAccess.FillDataTableFromConnString(strSql, CallerVerifier.GetString2(-1144031639), srcConnStr)

            ' This key column is not the one used in ExportRelatedRecords. Its values are appended
            ' unchanged to each statement below. Duplicates or nulls in it throw here, before any
            ' statement is built.
            tbl取得結果.PrimaryKey = New DataColumn() {tbl取得結果.Columns(CallerVerifier.GetString2(-1144124964))}

            SplashScreenManager.CloseForm(False)

            'プログラスバー最大値
            If pbr IsNot Nothing Then
                pbr.Properties.Step = 1
                pbr.Properties.PercentView = True
                pbr.Properties.Maximum = tbl取得結果.Rows.Count
                pbr.Properties.Minimum = 0
                pbr.EditValue = 0
            End If

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142135110)), tbl取得結果.Rows.Count), grdv, Nothing, String.Empty, True)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142135110)), tbl取得結果.Rows.Count), CallerVerifier.GetString2(-1144108132))

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142135187)), grdv, Nothing, String.Empty, True)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142135187)), CallerVerifier.GetString2(-1144108132))

            For Each drej As DataRow In tbl取得結果.Rows
                ' Each statement is a fixed template with five row values placed into it. Four of
                ' the values pass through AppHelper.NormalizeDecimalPoint; the key value is
                ' appended as it stands. CStr on a DBNull throws, so one null among the four
                ' values aborts through the Catch before anything reaches the destination.
                sqlList.Add(CStr(CallerVerifier.GetString2(-1142135262) & AppHelper.NormalizeDecimalPoint(CStr(drej(CallerVerifier.GetString2(-1144232732)))) & CallerVerifier.GetString2(-1144273224) & AppHelper.NormalizeDecimalPoint(CStr(drej(CallerVerifier.GetString2(-1144232197)))) & CallerVerifier.GetString2(-1144273191) & AppHelper.NormalizeDecimalPoint(CStr(drej(CallerVerifier.GetString2(-1144232568)))) & CallerVerifier.GetString2(-1144273276) & AppHelper.NormalizeDecimalPoint(CStr(drej(CallerVerifier.GetString2(-1144232649)))) & CallerVerifier.GetString2(-1142135280) & drej(CallerVerifier.GetString2(-1144124964)) & CallerVerifier.GetString2(-1144101318)))
            Next

            SplashScreenManager.CloseForm(False)

            If confirm Then
                ' YesNoCancel with Button2 as the default makes No the Enter-key choice. No,
                ' Cancel and closing the box all return False, and at that point no statement has
                ' been sent.
                If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143956263)), TranslationModule.Translate(CallerVerifier.GetString2(-1142134786)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                    Return False
                End If
            End If

            ' The whole list goes to destConnStr in one call at ReadCommitted isolation, and the
            ' Boolean result alone decides which message is shown. pbr arrives still at 0, because
            ' the loop above does not step it.
            If DataAccess.ExecuteBatchInTransaction(Nothing, sqlList, 800, destConnStr, pbr, IsolationLevel.ReadCommitted) Then
                If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142134887)), grdv, Nothing, String.Empty, True)
                strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142134887)), CallerVerifier.GetString2(-1144108132))
                GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1142134887)))
            Else
                If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142134990)), grdv, Nothing, String.Empty, True)
                strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142134990)), CallerVerifier.GetString2(-1144108132))
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142134990)), 10000)
                Return False
            End If

            ' Reached only when the batch succeeded; a failed batch returns False above.
            Return True
        Catch ex As Exception

            SplashScreenManager.CloseForm(False)

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142134623) & ex.Message.ToString(), grdv, Nothing, String.Empty, True)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142134623) & ex.Message.ToString(), CallerVerifier.GetString2(-1144108132))

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142134623) & ex.Message.ToString(), 10000)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142134623) & ex.Message.ToString(), CallerVerifier.GetString2(-1144108132))

            Return False
        End Try

    End Function

    ''' <summary>
    ''' Runs one statement on the source first, then reads four source tables and turns every row of
    ''' all four into an SQL statement. The only part of the statement template that changes between
    ''' tables is the prefix. All the statements go to the destination in a single
    ''' ExecuteBatchInTransaction call after an optional prompt. The first table is also saved as
    ''' XML under the startup folder along the way.
    ''' </summary>
    Public Shared Function TransferMasterTables(ByVal destConnStr As String, ByVal srcConnStr As String, ByVal mode As Integer, ByVal grdv As GridView, ByVal pbr As DevExpress.XtraEditors.ProgressBarControl, ByVal confirm As Boolean, ByVal showMessage As Boolean, ByVal bindGrid As Boolean) As Boolean

        '共通：プロシージャ内で使用する変数の宣言
        Dim strSql As String     'SQL文格納

        Dim strSyoriXmlHozon As String = String.Empty

        Dim affectedCount As Integer

        Dim sqlList As List(Of String)

        Dim tbl取得結果1 As DataTable
        Dim tbl取得結果2 As DataTable
        Dim tbl取得結果3 As DataTable
        Dim tbl取得結果4 As DataTable

        Try
            ' bindGrid controls only this binding; the log rows below are still written whenever
            ' grdv is set. And evaluates both sides, which is harmless here because bindGrid is a
            ' plain Boolean.
            If grdv IsNot Nothing And bindGrid Then GridHelper.BindNoteColumn(grdv.GridControl, grdv, False)

            If DataAccess.TestConnectionString(destConnStr, False) = False Then
                If showMessage Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142135848)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1143948528)), CallerVerifier.GetString2(-1144108132))
                Return False
            End If

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142135941)), grdv, Nothing, String.Empty, True)

            If DataAccess.TestConnectionString(srcConnStr, False) = False Then
                If showMessage Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142136062)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142136062)), CallerVerifier.GetString2(-1144108132))
                Return False
            End If

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142135645)), grdv, Nothing, String.Empty, True)

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142134595), grdv, Nothing, String.Empty, True)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142134595), CallerVerifier.GetString2(-1144108132))

            strSql = CallerVerifier.GetString2(-1142134722)

            ' This statement runs on srcConnStr, not on the destination, and it runs before the
            ' confirmation prompt, so declining later does not undo it. affectedCount starts at 0
            ' and is read right after this call, so it is non-zero only if the call sets it.
            DataAccess.ExecuteNonQueryTransactionAt(strSql, srcConnStr, affectedCount, 30)

            ' A positive count and a zero count log different translated messages. Both messages
            ' include the count, and neither one stops the transfer.
            If affectedCount > 0 Then
                If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142134450)), affectedCount), grdv, Nothing, String.Empty, True)
                strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142134450)), affectedCount), CallerVerifier.GetString2(-1144108132))
            Else
                If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142134053)), affectedCount), grdv, Nothing, String.Empty, True)
                strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142134053)), affectedCount), CallerVerifier.GetString2(-1144108132))
            End If

            sqlList = New List(Of String)

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142134188)), grdv, Nothing, String.Empty, True)

            SplashScreenManager.ShowForm(Nothing, GetType(WaitForm), True, True, False)

            ' The four reads use the same connection string and table-name lookup but separate
            ' queries. They all run while the wait form is shown, and a failure in any of them
            ' goes to the Catch before any statement is built.
            strSql = CallerVerifier.GetString2(-1142133837)
            tbl取得結果1 = DataAccess.FillDataTableFromConnString(strSql, CallerVerifier.GetString2(-1144031639), srcConnStr)

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142133898)), grdv, Nothing, String.Empty, True)

            strSql = CallerVerifier.GetString2(-1142133551)
            tbl取得結果2 = DataAccess.FillDataTableFromConnString(strSql, CallerVerifier.GetString2(-1144031639), srcConnStr)

            strSql = CallerVerifier.GetString2(-1142133654)
            tbl取得結果3 = DataAccess.FillDataTableFromConnString(strSql, CallerVerifier.GetString2(-1144031639), srcConnStr)

            strSql = CallerVerifier.GetString2(-1142133713)
            tbl取得結果4 = DataAccess.FillDataTableFromConnString(strSql, CallerVerifier.GetString2(-1144031639), srcConnStr)

            SplashScreenManager.CloseForm(False)

            'プログラスバー最大値
            If pbr IsNot Nothing Then
                pbr.Properties.Step = 1
                pbr.Properties.PercentView = True
                ' Sets the bar for the first table's row count. Each later block resets the bar to
                ' 0 with its own table's count.
                pbr.Properties.Maximum = tbl取得結果1.Rows.Count
                pbr.Properties.Minimum = 0
                pbr.EditValue = 0
            End If

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142133278)), tbl取得結果1.Rows.Count), grdv, Nothing, String.Empty, True)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142133278)), tbl取得結果1.Rows.Count), CallerVerifier.GetString2(-1144108132))

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142133375)), grdv, Nothing, String.Empty, True)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142133375)), CallerVerifier.GetString2(-1144108132))

            For Each drej As DataRow In tbl取得結果1.Rows
                ' Each statement is built as follows: this table's prefix, one value column, a
                ' shared middle piece, the key column and a shared suffix. Unlike TransferRecords,
                ' these values are concatenated as they stand, with no call to
                ' AppHelper.NormalizeDecimalPoint.
                sqlList.Add(CStr(CallerVerifier.GetString2(-1144510890) & drej(CallerVerifier.GetString2(-1144822955)) & CallerVerifier.GetString2(-1142133420) & drej(CallerVerifier.GetString2(-1144124964)) & CallerVerifier.GetString2(-1144101318)))
            Next

            ' Writes the first table, with its schema, to a file under Application.StartupPath
            ' before the prompt and before the batch call. A declined prompt or a failed batch
            ' leaves this file in place. The other three tables are not saved.
            tbl取得結果1.WriteXml(AppHelper.CombinePathSegments(Application.StartupPath, CallerVerifier.GetString2(-1141937596)), XmlWriteMode.WriteSchema)

            'プログラスバー最大値
            If pbr IsNot Nothing Then
                pbr.Properties.Step = 1
                pbr.Properties.PercentView = True
                pbr.Properties.Maximum = tbl取得結果2.Rows.Count
                pbr.Properties.Minimum = 0
                pbr.EditValue = 0
            End If

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142133454)), tbl取得結果2.Rows.Count), grdv, Nothing, String.Empty, True)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142133454)), tbl取得結果2.Rows.Count), CallerVerifier.GetString2(-1144108132))

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142133035)), grdv, Nothing, String.Empty, True)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142133035)), CallerVerifier.GetString2(-1144108132))

            For Each drej As DataRow In tbl取得結果2.Rows
                ' Uses the same column lookups as the first loop with a different prefix. The rows
                ' are appended to the same sqlList, so the statements run in table order from 1 to
                ' 4.
                sqlList.Add(CStr(CallerVerifier.GetString2(-1141937005) & drej(CallerVerifier.GetString2(-1144822955)) & CallerVerifier.GetString2(-1142133420) & drej(CallerVerifier.GetString2(-1144124964)) & CallerVerifier.GetString2(-1144101318)))
            Next

            'プログラスバー最大値
            If pbr IsNot Nothing Then
                pbr.Properties.Step = 1
                pbr.Properties.PercentView = True
                pbr.Properties.Maximum = tbl取得結果3.Rows.Count
                pbr.Properties.Minimum = 0
                pbr.EditValue = 0
            End If

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142133124)), tbl取得結果3.Rows.Count), grdv, Nothing, String.Empty, True)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142133124)), tbl取得結果3.Rows.Count), CallerVerifier.GetString2(-1144108132))

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142133217)), grdv, Nothing, String.Empty, True)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142133217)), CallerVerifier.GetString2(-1144108132))

            For Each drej As DataRow In tbl取得結果3.Rows
                sqlList.Add(CStr(CallerVerifier.GetString2(-1144279107) & drej(CallerVerifier.GetString2(-1144822955)) & CallerVerifier.GetString2(-1142133420) & drej(CallerVerifier.GetString2(-1144124964)) & CallerVerifier.GetString2(-1144101318)))
            Next

            'プログラスバー最大値
            If pbr IsNot Nothing Then
                pbr.Properties.Step = 1
                pbr.Properties.PercentView = True
                ' This is the last reset of the bar, and the loops never step it. These settings
                ' for the fourth table are therefore what ExecuteBatchInTransaction receives along
                ' with pbr.
                pbr.Properties.Maximum = tbl取得結果4.Rows.Count
                pbr.Properties.Minimum = 0
                pbr.EditValue = 0
            End If

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142132818)), tbl取得結果4.Rows.Count), grdv, Nothing, String.Empty, True)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142132818)), tbl取得結果4.Rows.Count), CallerVerifier.GetString2(-1144108132))

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142132915)), grdv, Nothing, String.Empty, True)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142132915)), CallerVerifier.GetString2(-1144108132))

            For Each drej As DataRow In tbl取得結果4.Rows
                sqlList.Add(CStr(CallerVerifier.GetString2(-1142132976) & drej(CallerVerifier.GetString2(-1144822955)) & CallerVerifier.GetString2(-1142133420) & drej(CallerVerifier.GetString2(-1144124964)) & CallerVerifier.GetString2(-1144101318)))
            Next

            SplashScreenManager.CloseForm(False)

            If confirm Then
                ' Any answer except Yes returns False. By this point the source statement has
                ' already run and the XML file has been written, but nothing has been sent to the
                ' destination.
                If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143956263)), TranslationModule.Translate(CallerVerifier.GetString2(-1142132518)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                    Return False
                End If
            End If

            ' The statements from all four tables go to destConnStr in one call, so one False
            ' result reports failure for the whole set.
            If DataAccess.ExecuteBatchInTransaction(Nothing, sqlList, 800, destConnStr, pbr, IsolationLevel.ReadCommitted) Then
                If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142132695)), grdv, Nothing, String.Empty, True)
                strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142132695)), CallerVerifier.GetString2(-1144108132))
                GridHelper.ShowWarningNotice(TranslationModule.Translate(CallerVerifier.GetString2(-1142132695)))
            Else
                If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(TranslationModule.Translate(CallerVerifier.GetString2(-1142132302)), grdv, Nothing, String.Empty, True)
                strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(TranslationModule.Translate(CallerVerifier.GetString2(-1142132302)), CallerVerifier.GetString2(-1144108132))
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142132302)), 10000)
                Return False
            End If

            ' Reached only when the batch succeeded; a failed batch returns False above.
            Return True
        Catch ex As Exception

            ' This point is also reached when the XML write fails, for example when the startup
            ' folder cannot be written to. In that case nothing has been sent to the destination.
            SplashScreenManager.CloseForm(False)

            If grdv IsNot Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1142132463) & ex.Message.ToString(), grdv, Nothing, String.Empty, True)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142132463) & ex.Message.ToString(), CallerVerifier.GetString2(-1144108132))

            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142132463) & ex.Message.ToString(), 10000)

            strSyoriXmlHozon += AppHelper.PrefixWithTimestamp(CallerVerifier.GetString2(-1142132463) & ex.Message.ToString(), CallerVerifier.GetString2(-1144108132))

            Return False
        End Try

    End Function

End Class
