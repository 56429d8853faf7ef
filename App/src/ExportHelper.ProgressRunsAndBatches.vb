' Runs batched deletes and row-copy jobs against the outlet, visit and serial tables while driving
' a DevExpress progress bar and wait form, and builds or runs the SQL behind several outlet and
' visit totals. The delete methods walk an id or no range in fixed-size windows, on a connection
' taken from connectionText or DataAccess2.ExtraConnectionString. The copy and send methods first
' turn rows or list items into a list of SQL statements, then pass the whole list to
' DataAccess2.RunScriptsWithProgressAndSql. Many methods write their SQL into the shared
' DataAccess.ControlTypeName before running it, so that field holds whatever the last call built,
' and DataAccess.IsDirty picks the table, column or connection variant in many branches.
' ReadDecimalForId feeds both the integer-list SendIntBatch and SendNotice.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class ExportHelper
    ''' <summary>
    ''' Deletes flagged tb_sync_sn_spesial rows that belong to DataAccess.AppDataFolderName, working
    ''' in id windows from startId up to total. progressBar is used without a Nothing check here, so
    ''' it must be supplied.
    ''' </summary>
    Public Shared Sub RunBatchWithProgress(startId As Integer, total As Integer, showMessage As Boolean, progressBar As ProgressBarControl, connectionText As String) 'with loading
        Try
            Dim fromId As Long
            Dim targetConnection As String
            Dim toId As Long
            Dim batchSize As Integer
            Dim sql As String

            ' The wait form opens before the IsDirty check. The Finally block closes it on every
            ' exit, including the early Return and a rethrown exception.
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            ' When IsDirty is True nothing is deleted. The notice text is stored in the shared
            ' ControlTypeName, shown only if showMessage is True, and the method returns without
            ' the completion message.
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = "Sorry sir/mam , this process only can use if you are use SQL Database."
                If showMessage Then
                    XtraMessageBox.Show(TranslationModule.Translate(DataAccess.ControlTypeName), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Return
            Else
                ' An empty connectionText selects DataAccess2.ExtraConnectionString, and any other
                ' text is used for every batch. A Nothing connectionText throws on Length, and the
                ' Catch handles it.
                If connectionText.Length = 0 Then
                    targetConnection = DataAccess2.ExtraConnectionString
                Else
                    targetConnection = connectionText
                End If

                ' A caller-supplied total is used as given, and only 0 triggers the max(id)
                ' lookup. If the lookup also gives 0, the loop still runs one window when startId
                ' is 0 or less, because the test is fromId <= total.
                If total = 0 Then
                    total = DataAccess2.ExecuteIntQuery("SELECT max(id) FROM tb_sync_sn_spesial WHERE updated_db = '1'", targetConnection, String.Empty)
                End If

                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = total
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
                ' Each window is inclusive at both ends, so it spans batchSize + 1 ids. For
                ' startId 1 and total 2500 the windows are 1 to 1001, 1002 to 2002 and 2003 to
                ' 3003, then fromId becomes 3004 and the loop stops.
                batchSize = 1000
                fromId = startId
                toId = fromId + batchSize

                While fromId <= total
                    ' Every window repeats the flag_sync and updated_db filters, so ids inside the
                    ' range that belong to another folder or are not flagged are left in place.
                    sql = "DELETE FROM tb_sync_sn_spesial WHERE flag_sync = '" & DataAccess.AppDataFolderName & "' AND id >= " & fromId.ToString & " AND id <= " & toId.ToString & " AND updated_db = '1';"
                    ' An exception here ends the loop, so later windows are never sent. The Catch
                    ' then chooses between a message and a rethrow.
                    DataAccess2.ExecuteNonQueryInTransaction(sql, targetConnection, 0, 300, String.Empty)
                    ' The bar shows the upper bound of the window just finished, for example 1001
                    ' after the first window in the example above.
                    progressBar.EditValue = toId
                    progressBar.Update()

                    fromId = toId + 1
                    toId = fromId + batchSize
                End While
            End If

            ' Closing the wait form here puts it away before the completion message box appears.
            ' The Finally call closes it again.
            SplashScreenManager.CloseForm(False)

            If showMessage Then
                XtraMessageBox.Show(TranslationModule.Translate("Data deleted has updated!"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ' With showMessage False the exception is rethrown with its original stack, so silent
            ' callers must handle it. With True it is only shown, and the method returns normally.
            If showMessage Then
                XtraMessageBox.Show("Function error. Details : " & ex.Message.ToString, TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Throw
            End If
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reads tb_sn_spesial rows through DataAccess2.ConnectionString, turns each row into a REPLACE
    ''' statement carrying id, plu_id and sn, then hands the list to the script runner. progressBar
    ''' is optional. Errors are shown only when showMessage is True and are never rethrown.
    ''' </summary>
    Public Shared Sub ExportRecordsWithProgress(showMessage As Boolean, progressBar As ProgressBarControl)
        Try

            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            If Not progressBar Is Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
                ' The maximum counts every row with id > 0, but the reader below also filters on
                ' flag_sync. The bar can therefore stop short of full while statements are built.
                progressBar.Properties.Maximum = DataAccess2.ExecuteScalarInt("SELECT count(*) FROM tb_sn_spesial WHERE id > 0")
            End If

            ' The SELECT goes into the shared ControlTypeName and is then overwritten by each
            ' REPLACE statement, so after the loop the field holds the last statement built.
            DataAccess.ControlTypeName = "SELECT * FROM tb_sn_spesial WHERE id > 0 AND flag_sync <> '" & DataAccess.AppDataFolderName & "'"
            Dim reader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
            ' The whole result set is kept in memory as statements, and nothing is sent until the
            ' reader is finished and closed.
            Dim statements As New List(Of String)

            Try
                ' With no rows the statement list stays empty, and it is still handed to the
                ' runner below.
                If reader.HasRows Then
                    While reader.Read
                        ' Each value is turned into text and its single quotes are doubled so it
                        ' fits inside a quoted literal. For example, a serial AB'1 becomes AB''1,
                        ' and a DBNull column becomes ''.
                        DataAccess.ControlTypeName = "REPLACE tb_sn_spesial SET id = '" & reader.Item("id").ToString.Replace("'", "''") & "', " &
                        "plu_id = '" & reader.Item("plu_id").ToString.Replace("'", "''") & "', " &
                        "sn = '" & reader.Item("sn").ToString.Replace("'", "''") & "';"

                        statements.Add(DataAccess.ControlTypeName)

                        If Not progressBar Is Nothing Then
                            progressBar.PerformStep()
                            progressBar.Update()
                        End If
                    End While
                End If
            Finally
                ' Closing in Finally releases the reader even when building a statement throws,
                ' before the exception reaches the outer Catch.
                reader.Close()
                reader = Nothing
            End Try

            ' The completion message appears only when the runner returns True, and a False result
            ' ends the method silently. The same progressBar that the loop above stepped is passed
            ' on to the runner.
            If DataAccess2.RunScriptsWithProgressAndSql(Nothing, statements, 300, progressBar, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                If showMessage Then
                    XtraMessageBox.Show(TranslationModule.Translate("Data has updated!"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            If showMessage Then
                XtraMessageBox.Show("Function error. Details : " & ex.Message.ToString, TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes flagged rows from an outlet table and from tb_visit_spesial in windows of no values.
    ''' When IsDirty is True, both deletes go to DataAccess.ConnectionString through
    ''' DataAccess.ExecuteNonQueryTransactionAt; otherwise they go to targetConnection. Unlike
    ''' RunBatchWithProgress, IsDirty does not stop the work.
    ''' </summary>
    Public Shared Sub RunSyncWithProgress(startNo As Integer, total As Integer, showMessage As Boolean, progressBar As ProgressBarControl, connectionText As String)
        Try

            Dim sql As String
            Dim targetConnection As String


            If connectionText.Length = 0 Then
                targetConnection = DataAccess2.ExtraConnectionString
            Else
                targetConnection = connectionText
            End If

            ' The default upper bound is a count of flagged outlet rows, and the loop compares it
            ' with no values.
            If total = 0 Then
                total = DataAccess2.ExecuteIntQuery("SELECT count(*) FROM tb_outlet_spesial WHERE updated_db = '1'", targetConnection, String.Empty)
            End If

            ' The bar is configured before the wait form opens. An exception here, such as a
            ' Nothing progressBar, still reaches the Finally call to CloseForm.
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = total
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            Dim fromNo As Long
            Dim toNo As Long
            Dim batchSize As Integer = 500
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            fromNo = startNo
            ' Windows here are 500 wide and span batchSize + 1 values each. For startNo 0 and
            ' total 1200 they are 0 to 500, 501 to 1001 and 1002 to 1502, then fromNo 1503 ends
            ' the loop.
            toNo = fromNo + batchSize

            While fromNo <= total
                ' IsDirty is read again for every window. Within one window the outlet delete is
                ' always sent before the visit delete, and both go to the same connection.
                If DataAccess.IsDirty Then
                    sql = "DELETE FROM tb_outlet_spesial WHERE no >= " & FormLauncher.ColorSchemeIndex & FormLauncher.ColorSchemeIndex & FormLauncher.ColorSchemeIndex & FormLauncher.ColorSchemeIndex & "'" & fromNo.ToString & "' AND no <= '" & toNo.ToString & "' AND updated_db = '1';"
                    DataAccess.ExecuteNonQueryTransactionAt(sql, DataAccess.ConnectionString, 0, 300)

                    sql = "DELETE FROM tb_visit_spesial WHERE no >= " & FormLauncher.ColorSchemeIndex & FormLauncher.ColorSchemeIndex & FormLauncher.ColorSchemeIndex & FormLauncher.ColorSchemeIndex & "'" & fromNo.ToString & "' AND no <= '" & toNo.ToString & "' AND updated_db = '1';"
                    DataAccess.ExecuteNonQueryTransactionAt(sql, DataAccess.ConnectionString, 0, 300)
                Else

                    ' This branch builds the outlet table name with DataAccess.BuildQualifiedPath
                    ' and sends both deletes to targetConnection instead of
                    ' DataAccess.ConnectionString.
                    sql = "DELETE FROM tb_outlet_spesial_" & FormLauncher.ColorSchemeIndex & FormLauncher.ColorSchemeIndex & FormLauncher.ColorSchemeIndex & DataAccess.BuildQualifiedPath("tb_outlet_spesial", "tb_sn_spesial") & " WHERE no >= " & FormLauncher.ColorSchemeIndex & "'" & fromNo.ToString & "' AND no <= '" & toNo.ToString & "' AND updated_db = '1';"
                    DataAccess2.ExecuteNonQueryInTransaction(sql, targetConnection, 0, 300, String.Empty)

                    sql = "DELETE FROM tb_visit_spesial WHERE no >= " & FormLauncher.ColorSchemeIndex & FormLauncher.ColorSchemeIndex & FormLauncher.ColorSchemeIndex & FormLauncher.ColorSchemeIndex & "'" & fromNo.ToString & "' AND no <= '" & toNo.ToString & "' AND updated_db = '1';"
                    DataAccess2.ExecuteNonQueryInTransaction(sql, targetConnection, 0, 300, String.Empty)
                End If
                ' DoEvents lets the form repaint and process queued input between windows. Any
                ' handler triggered by that input runs while the loop is still in progress.
                Application.DoEvents()
                progressBar.EditValue = toNo
                progressBar.Update()

                fromNo = toNo + 1
                toNo = fromNo + batchSize
            End While

            ' This follows the same close-then-message order as RunBatchWithProgress, and the
            ' Finally block closes the wait form again.
            SplashScreenManager.CloseForm(False)

            If showMessage Then
                XtraMessageBox.Show(TranslationModule.Translate("Data deleted has updated!"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        Catch ex As Exception
            If showMessage Then
                XtraMessageBox.Show("Function error. Details : " & ex.Message.ToString, TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Throw
            End If
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes flagged tb_outlet_special_vol rows in windows 1000 wide. Both branches build the
    ''' same SQL; only the executor and connection differ: DataAccess.ConnectionString when IsDirty
    ''' is True, targetConnection otherwise.
    ''' </summary>
    Public Shared Sub RunRangeWithProgress(startNo As Integer, total As Integer, showMessage As Boolean, progressBar As ProgressBarControl, connectionText As String)
        Try

            Dim fromNo As Long
            Dim targetConnection As String


            If connectionText.Length = 0 Then
                targetConnection = DataAccess2.ExtraConnectionString
            Else
                targetConnection = connectionText
            End If

            ' The default bound counts flagged rows of tb_outlet_spesial on the target connection,
            ' even though the deletes below target tb_outlet_special_vol.
            If total = 0 Then
                total = DataAccess2.ExecuteIntQuery("SELECT count(*) FROM tb_outlet_spesial WHERE updated_db = '1'", targetConnection, String.Empty)
            End If

            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = total
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            Dim sql As String
            Dim toNo As Long
            Dim batchSize As Integer = 1000
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            fromNo = startNo
            ' For startNo 1 and total 2500 the windows are 1 to 1001, 1002 to 2002 and 2003 to
            ' 3003, so three delete calls run.
            toNo = fromNo + batchSize

            While fromNo <= total
                If DataAccess.IsDirty Then
                    sql = "DELETE FROM tb_outlet_special_vol WHERE no >= '" & fromNo.ToString & "' AND no <= '" & toNo.ToString & "' AND updated_db = '1';"
                    DataAccess.ExecuteNonQueryTransactionAt(sql, DataAccess.ConnectionString, 0, 300)
                Else
                    sql = "DELETE FROM tb_outlet_special_vol WHERE no >= '" & fromNo.ToString & "' AND no <= '" & toNo.ToString & "' AND updated_db = '1';"
                    DataAccess2.ExecuteNonQueryInTransaction(sql, targetConnection, 0, 300, String.Empty)
                End If
                progressBar.EditValue = toNo
                progressBar.Update()

                fromNo = toNo + 1
                toNo = fromNo + batchSize
            End While

            SplashScreenManager.CloseForm(False)

            If showMessage Then
                XtraMessageBox.Show(TranslationModule.Translate("Data deleted has updated!"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        Catch ex As Exception
            If showMessage Then
                XtraMessageBox.Show("Function error. Details : " & ex.Message.ToString, TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' A silent caller receives the original exception. Any windows already sent before
                ' it are not repeated.
                Throw
            End If
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same read, build and run pattern as ExportRecordsWithProgress, but over
    ''' tb_outlet_spesial, copying id, no and device_insert.
    ''' </summary>
    Public Shared Sub ImportRowsWithProgress(showMessage As Boolean, progressBar As ProgressBarControl)
        Try

            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            If Not progressBar Is Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
                ' As in the export method, this count ignores the flag_sync filter the reader
                ' applies, so the bar's Maximum can be larger than the number of steps taken.
                progressBar.Properties.Maximum = DataAccess2.ExecuteScalarInt("SELECT count(*) FROM tb_outlet_spesial WHERE id > 0")
            End If

            DataAccess.ControlTypeName = "SELECT * FROM tb_outlet_spesial WHERE id > 0 AND flag_sync <> '" & DataAccess.AppDataFolderName & "'"
            Dim reader As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
            Dim statements As New List(Of String)

            Try
                If reader.HasRows Then
                    While reader.Read
                        ' Single quotes are doubled in every copied value, and a DBNull column
                        ' becomes an empty quoted literal through ToString.
                        DataAccess.ControlTypeName = "REPLACE tb_outlet_spesial SET id = '" & reader.Item("id").ToString.Replace("'", "''") & "', " &
                        "no = '" & reader.Item("no").ToString.Replace("'", "''") & "', " &
                        "device_insert = '" & reader.Item("device_insert").ToString.Replace("'", "''") & "';"

                        statements.Add(DataAccess.ControlTypeName)

                        If Not progressBar Is Nothing Then
                            progressBar.PerformStep()
                            progressBar.Update()
                        End If
                    End While
                End If
            Finally
                ' The reader is closed before the statements are sent, so the runner never works
                ' while this reader is still open.
                reader.Close()
                reader = Nothing
            End Try

            If DataAccess2.RunScriptsWithProgressAndSql(Nothing, statements, 300, progressBar, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                If showMessage Then
                    XtraMessageBox.Show(TranslationModule.Translate("Data has updated!"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            If showMessage Then
                XtraMessageBox.Show("Function error. Details : " & ex.Message.ToString, TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one SELECT per item against tb_outlet_spesial, filtering on branch_id, no and
    ''' visit_flag derived from the item, and sends the list to the runner. It returns True only on
    ''' runner success. A False runner result falls off the end of the Function, which returns the
    ''' Boolean default False.
    ''' </summary>
    Public Shared Function SendIntBatch(items As List(Of String), showMessage As Boolean, progressBar As ProgressBarControl) As Boolean

        Try

            ' The bar's Maximum is the item count, so the bar is full exactly when every statement
            ' is built. A Nothing items list throws, and the Catch turns that into False.
            If Not progressBar Is Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = items.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
            End If

            Dim index As Integer
            Dim statements As New List(Of String)

            For index = 0 To items.Count - 1
                ' The item goes through GetScopedCodeValue and GetCodeValue for branch_id and no,
                ' and is used as it is for visit_flag. All three pass through QuoteText, so a
                ' Nothing value becomes an empty literal.
                DataAccess.ControlTypeName = "SELECT branch_id, fc_initial FROM tb_outlet_spesial WHERE branch_id = '" & QuoteText(CStr(GetScopedCodeValue(items(index)))) & "' AND no = '" & QuoteText(CStr(GetCodeValue(items(index)))) & "' AND visit_flag = '" & QuoteText(items(index)) & "'"
                statements.Add(DataAccess.ControlTypeName)
                If Not progressBar Is Nothing Then
                    progressBar.PerformStep()
                    progressBar.Update()
                End If
            Next

            ' An empty items list still calls the runner with no statements, and the result then
            ' depends only on the runner.
            If DataAccess2.RunScriptsWithProgressAndSql(Nothing, statements, 300, progressBar, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                If showMessage Then
                    XtraMessageBox.Show(TranslationModule.Translate("Data has updated!"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Return True
            End If
        Catch ex As Exception
            ' All errors become False, and showMessage only controls whether they are displayed.
            If showMessage Then
                XtraMessageBox.Show("Function error. Details : " & ex.Message.ToString, TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Works like the string-list SendIntBatch but queries tb_visit_spesial, taking branch_id and
    ''' no from GetRegionCodeValue and GetSecondaryCodeValue.
    ''' </summary>
    Public Shared Function SendStringBatchAlt(items As List(Of String), showMessage As Boolean, progressBar As ProgressBarControl) As Boolean

        Try

            If Not progressBar Is Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = items.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
            End If

            Dim index As Integer
            Dim statements As New List(Of String)

            For index = 0 To items.Count - 1
                DataAccess.ControlTypeName = "SELECT branch_id, fc_initial FROM tb_visit_spesial WHERE branch_id = '" & QuoteText(CStr(GetRegionCodeValue(items(index)))) & "' AND no = '" & QuoteText(CStr(GetSecondaryCodeValue(items(index)))) & "' AND visit_flag = '" & QuoteText(items(index)) & "'"
                statements.Add(DataAccess.ControlTypeName)
                If Not progressBar Is Nothing Then
                    progressBar.PerformStep()
                    progressBar.Update()
                End If
            Next

            If DataAccess2.RunScriptsWithProgressAndSql(Nothing, statements, 300, progressBar, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                If showMessage Then
                    XtraMessageBox.Show(TranslationModule.Translate("Data has updated!"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Return True
            End If
        Catch ex As Exception
            If showMessage Then
                XtraMessageBox.Show("Function error. Details : " & ex.Message.ToString, TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Uses each id twice: directly as visit_flag, and as the key for ReadDecimalForId. That
    ''' decimal goes through AppHelper.NormalizeDecimalPoint and is compared with no_invoice when
    ''' IsDirty is True, or with no otherwise.
    ''' </summary>
    Public Shared Function SendIntBatch(ids As List(Of Integer), showMessage As Boolean, progressBar As ProgressBarControl) As Boolean

        Try

            If Not progressBar Is Nothing Then
                progressBar.Properties.Step = 1
                progressBar.Properties.PercentView = True
                progressBar.Properties.Maximum = ids.Count
                progressBar.Properties.Minimum = 0
                progressBar.EditValue = 0
            End If

            Dim index As Integer
            Dim statements As New List(Of String)

            For index = 0 To ids.Count - 1
                ' ReadDecimalForId runs one query per id while the list is built, so 200 ids mean
                ' 200 lookups before the runner starts. A lookup that throws ends the loop and the
                ' method returns False.
                statements.Add("SELECT no, no_invoice, visit_flag FROM tb_visit_spesial WHERE " & IIf(DataAccess.IsDirty, "no_invoice", "no") & " = '" & AppHelper.NormalizeDecimalPoint(CStr(ReadDecimalForId(ids(index)))) & "' AND visit_flag = '" & ids(index) & "' ;")
                If Not progressBar Is Nothing Then
                    progressBar.PerformStep()
                    progressBar.Update()
                End If
                ' DoEvents after each item keeps the form responsive during the per-id lookups.
                Application.DoEvents()
            Next

            If DataAccess2.RunScriptsWithProgressAndSql(Nothing, statements, 300, progressBar, 0, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                If showMessage Then
                    XtraMessageBox.Show(TranslationModule.Translate("Data has updated!"), TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Return True
            End If
        Catch ex As Exception
            If showMessage Then
                XtraMessageBox.Show("Function error. Details : " & ex.Message.ToString, TranslationModule.Translate("Information"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Only builds a SELECT of period for outletNo and returns its text; nothing is executed. For
    ''' outletNo 42 the filter reads no = '42'. The text is also left in ControlTypeName.
    ''' </summary>
    Public Shared Function BuildIdLabel(outletNo As Integer) As String
        Try
            DataAccess.ControlTypeName =
             "SELECT period FROM tb_outlet_spesial WHERE no = '" & outletNo.ToString & "'"

            Return DataAccess.ControlTypeName
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Reads fc_total by no_invoice when IsDirty is True and by no otherwise. There is no Try here,
    ''' so a failing query throws to the caller; SendIntBatch and SendNotice both catch it.
    ''' </summary>
    Public Shared Function ReadDecimalForId(visitNo As Integer) As Decimal
        If DataAccess.IsDirty Then
            DataAccess.ControlTypeName = "select fc_total from tb_visit_spesial where no_invoice = '" & visitNo.ToString & "'"
        Else
            DataAccess.ControlTypeName = "select fc_total from tb_visit_spesial where no = '" & visitNo.ToString & "'"
        End If

        Return DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
    End Function


    ''' <summary>
    ''' Returns, for one outlet, the sum of volume times value over its detail rows for each joined
    ''' item table, added into one decimal. An outlet with no detail rows gives 0 through the ifnull
    ''' wrappers, and any exception also returns 0, so callers cannot tell these cases apart.
    ''' </summary>
    Public Shared Function SumDecimalByKey(outletNo As Integer, volumeColumn As String, valueColumn As String) As Decimal
        Try
            ' An empty column name is replaced by a default wrapped on both sides in
            ' DataAccess.LogFolderName, while non-empty names go into the SQL exactly as given. A
            ' Nothing name throws on Length, and the Catch returns 0.
            If volumeColumn.Length = 0 Then
                volumeColumn = DataAccess.LogFolderName & "VOLUMETOKO" & DataAccess.LogFolderName
            End If
            If valueColumn.Length = 0 Then
                valueColumn = DataAccess.LogFolderName & "VALUETOKO" & DataAccess.LogFolderName
            End If

            If DataAccess.IsDirty Then

                ' Each table's sum has its own ifnull, so a table with no matches adds 0 instead
                ' of making the whole expression NULL. Example: focus matches 3 x 10 and 2 x 5,
                ' giving 40, other tables match nothing, and o matches 1 x 7, so the total is 47.
                DataAccess.ControlTypeName = "select ifnull(sum(c." & volumeColumn & " * c." & valueColumn & "),0)" &
                " + ifnull(sum(f." & volumeColumn & " * f." & valueColumn & "),0)" &
                " + ifnull(sum(i." & volumeColumn & " * i." & valueColumn & "),0)" &
                " + ifnull(sum(l." & volumeColumn & " * l." & valueColumn & "),0)" &
                " + ifnull(sum(case when a.no = '" & outletNo.ToString & "' then o." & volumeColumn & " * " & AppHelper.WrapWithMarkers("o") & "." & valueColumn & " end),0)" &
                " from tb_outlet_spesial a INNER JOIN tb_outlet_spesial_detail b ON a.id = b.idmaster" &
                " LEFT JOIN tb_item_spesianews_vol_focus c ON b.id_item = c.isi LEFT JOIN tb_item_dmsgt f ON b.id_item = f.id" &
                " LEFT JOIN tb_item_materialnews i ON b.id_item = i.id LEFT JOIN tb_item_panelwobbler l ON b.id_item = l.id" &
                " LEFT JOIN tb_item_friskies o ON b.id_item = o.id WHERE a.no = '" & outletNo.ToString & "'"
            Else
                DataAccess.ControlTypeName = "select ifnull(sum(c." & volumeColumn & " * c." & valueColumn & "),0)" &
                " + ifnull(sum(f." & volumeColumn & " * f." & valueColumn & "),0)" &
                " + ifnull(sum(i." & volumeColumn & " * i." & valueColumn & "),0)" &
                " + ifnull(sum(l." & volumeColumn & " * l." & valueColumn & "),0)" &
                " + ifnull(sum(case when a.no = '" & outletNo.ToString & "' then o." & volumeColumn & " * " & AppHelper.WrapWithMarkers("o") & "." & valueColumn & " end),0)" &
                " - ifnull(sum(case when a.no <> '" & outletNo.ToString & "' then o." & volumeColumn & " * " & AppHelper.WrapWithMarkers("o") & "." & valueColumn & " end),0)" &
                " from tb_outlet_spesial a INNER JOIN tb_outlet_spesial_detail b ON a.id = b.idmaster" &
                " LEFT JOIN tb_item_spesianews_vol_focus c ON b.id_item = c.isi LEFT JOIN tb_item_dmsgt f ON b.id_item = f.id" &
                " LEFT JOIN tb_item_materialnews i ON b.id_item = i.id LEFT JOIN tb_item_panelwobbler l ON b.id_item = l.id" &
                " LEFT JOIN tb_item_friskies o ON b.id_item = o.id WHERE a.no = '" & outletNo.ToString & "'"
            End If

            Return DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
        Catch
            Return 0
        End Try
    End Function


    ''' <summary>
    ''' Returns SQL text for four separate totals, focus_total, dmsgt_total, material_total and
    ''' panel_total, without running it. The IsDirty text has no join to o and no trailing
    ''' semicolon, while the other text has both. Errors return an empty string.
    ''' </summary>
    Public Shared Function BuildQueryText(outletNo As Integer, volumeColumn As String, valueColumn As String) As String
        Try

            If volumeColumn.Length = 0 Then
                volumeColumn = DataAccess.LogFolderName & "VOLUMETOKO" & DataAccess.LogFolderName
            End If
            If valueColumn.Length = 0 Then
                valueColumn = DataAccess.LogFolderName & "VALUETOKO" & DataAccess.LogFolderName
            End If

            If DataAccess.IsDirty Then
                Return "select ifnull(sum(c." & volumeColumn & " * c." & valueColumn & "),0) as focus_total," &
                " ifnull(sum(f." & volumeColumn & " * f." & valueColumn & "),0) as dmsgt_total," &
                " ifnull(sum(i." & volumeColumn & " * i." & valueColumn & "),0) as material_total," &
                " ifnull(sum(l." & volumeColumn & " * l." & valueColumn & "),0) as panel_total" &
                " from tb_outlet_spesial a INNER JOIN tb_outlet_spesial_detail b ON a.id = b.idmaster" &
                " LEFT JOIN tb_item_spesianews_vol_focus c ON b.id_item = c.isi LEFT JOIN tb_item_dmsgt f ON b.id_item = f.id" &
                " LEFT JOIN tb_item_materialnews i ON b.id_item = i.id LEFT JOIN tb_item_panelwobbler l ON b.id_item = l.id" &
                " WHERE a.no = '" & outletNo.ToString & "'"
            End If

            Return "select ifnull(sum(c." & volumeColumn & " * c." & valueColumn & "),0) as focus_total," &
            " ifnull(sum(f." & volumeColumn & " * f." & valueColumn & "),0) as dmsgt_total," &
            " ifnull(sum(i." & volumeColumn & " * i." & valueColumn & "),0) as material_total," &
            " ifnull(sum(l." & volumeColumn & " * l." & valueColumn & "),0) as panel_total" &
            " from tb_outlet_spesial a INNER JOIN tb_outlet_spesial_detail b ON a.id = b.idmaster" &
            " LEFT JOIN tb_item_spesianews_vol_focus c ON b.id_item = c.isi LEFT JOIN tb_item_dmsgt f ON b.id_item = f.id" &
            " LEFT JOIN tb_item_materialnews i ON b.id_item = i.id LEFT JOIN tb_item_panelwobbler l ON b.id_item = l.id" &
            " LEFT JOIN tb_item_friskies o ON b.id_item = o.id WHERE a.no = '" & outletNo.ToString & "';"
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Computes the same kind of total as SumDecimalByKey but over several outlets. outletNos is
    ''' placed unchanged inside IN (...), so the caller must pass a ready list such as '5','7'. Any
    ''' error returns 0.
    ''' </summary>
    Public Shared Function SumDecimalByText(outletNos As String, volumeColumn As String, valueColumn As String) As Decimal
        Try
            If volumeColumn.Length = 0 Then
                volumeColumn = DataAccess.LogFolderName & "VOLUMETOKO" & DataAccess.LogFolderName
            End If
            If valueColumn.Length = 0 Then
                valueColumn = DataAccess.LogFolderName & "VALUETOKO" & DataAccess.LogFolderName
            End If

            DataAccess.ControlTypeName = "select ifnull(sum(c." & volumeColumn & " * c." & valueColumn & "),0)" &
                " + ifnull(sum(f." & volumeColumn & " * f." & valueColumn & "),0)" &
                " + ifnull(sum(i." & volumeColumn & " * i." & valueColumn & "),0)" &
                " + ifnull(sum(l." & volumeColumn & " * l." & valueColumn & "),0)" &
                " + ifnull(sum(o." & volumeColumn & " * " & AppHelper.WrapWithMarkers("o") & "." & valueColumn & "),0)" &
                " - ifnull(sum(case when b.id_item is null then o." & volumeColumn & " * " & AppHelper.WrapWithMarkers("o") & "." & valueColumn & " end),0)" &
                " from tb_outlet_spesial a INNER JOIN tb_outlet_spesial_detail b ON a.id = b.idmaster" &
                " LEFT JOIN tb_item_spesianews_vol_focus c ON b.id_item = c.isi LEFT JOIN tb_item_dmsgt f ON b.id_item = f.id" &
                " LEFT JOIN tb_item_materialnews i ON b.id_item = i.id LEFT JOIN tb_item_panelwobbler l ON b.id_item = l.id" &
                " LEFT JOIN tb_item_friskies o ON b.id_item = o.id WHERE a.no in (" & outletNos & ")"

            Return DataAccess2.ExecuteScalarDecimal(DataAccess.ControlTypeName)
        Catch
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Doubles single quotes so the text can sit inside a quoted SQL literal, for example it's
    ''' becomes it''s. Nothing becomes an empty string instead of throwing.
    ''' </summary>
    Private Shared Function QuoteText(value As String) As String
        If value Is Nothing Then
            Return String.Empty
        End If
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds the same SELECT as the integer-list SendIntBatch for one visit number and runs it
    ''' through DataAccess2.ExecuteNonQueryWithProgress on DataAccess2.ConnectionString. Every
    ''' error, including one from ReadDecimalForId, is swallowed, so the caller gets no sign of
    ''' failure.
    ''' </summary>
    Public Shared Sub SendNotice(visitNo As Integer)
        Try

            Dim sql As String = "SELECT no, no_invoice, visit_flag FROM tb_visit_spesial WHERE " & IIf(DataAccess.IsDirty, "no_invoice", "no") & " = '" & AppHelper.NormalizeDecimalPoint(CStr(ReadDecimalForId(visitNo))) & "' AND visit_flag = '" & visitNo & "' ;"

            DataAccess2.ExecuteNonQueryWithProgress(sql, DataAccess2.ConnectionString, 0, 30)

        Catch
            'Do Nothing
        End Try
    End Sub
End Class
