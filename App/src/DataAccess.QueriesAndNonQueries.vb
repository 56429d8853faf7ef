' Runs single statements and queries against SQL Server and turns their results into scalars,
' tables, lists or joined strings. Each method gets its connection in one of three ways: the
' shared CommandConnection, a SqlConnection passed by the caller, or a new SqlConnection built
' from a connection string and disposed at the end. The write methods show the wait form and run
' the statement in a transaction that commits on success and rolls back on a SqlException. The
' read methods map DBNull and SqlException to 0 or String.Empty, so those results cannot be told
' apart from real ones. The list and join helpers share the PrimaryReader field, so their calls
' must not overlap.
Imports System.Data.SqlClient

Partial Public NotInheritable Class DataAccess


#Region "SELECT"
    ' SELECT RETURN BY SINGLE   
    Public Shared Function QueryScalarFloat(ByVal expression As String) As Single
        ' The expression is placed between two fixed texts to form the query, which runs on the
        ' shared CommandConnection. DBNull gives 0, no row gives Nothing, which Convert.ToSingle
        ' also turns into 0, and a SqlException gives 0 as well. The starting -1 is overwritten on
        ' every path that returns. Other exceptions, such as a failed conversion, reach the caller
        ' after the Finally closes the connection.
        Dim sql As String = CallerVerifier.GetString2(-1144515327) & expression & CallerVerifier.GetString2(-1144185651)
        Dim command As New SqlCommand(sql, CommandConnection)
        Dim result As Single = -1
        Try
            If command.Connection.State = ConnectionState.Closed Then
                command.Connection.Open()
            End If
            Dim value As Object = command.ExecuteScalar
            If IsDBNull(value) Then
                result = 0
            Else
                result = (Convert.ToSingle(value))
            End If
            command.Connection.Close()
            Return result
        Catch ex As SqlException
            Return 0
        Finally
            If command.Connection.State <> ConnectionState.Closed Then
                command.Connection.Close()
            End If
        End Try
    End Function
    ' SELECT RETURN BY INTEGER   
    Public Shared Function QueryScalarInt(ByVal expression As String) As Integer
        ' Same shape as QueryScalarFloat, with its own opening text. Convert.ToInt32 rounds a
        ' fractional result to the nearest even integer, so 2.5 gives 2 and 3.5 gives 4.
        Dim sql As String = CallerVerifier.GetString2(-1144515309) & expression & CallerVerifier.GetString2(-1144185651)
        Dim command As New SqlCommand(sql, CommandConnection)
        Dim result As Integer = -1
        Try
            If command.Connection.State = ConnectionState.Closed Then
                command.Connection.Open()
            End If
            Dim value As Object = command.ExecuteScalar
            If IsDBNull(value) Then
                result = 0
            Else
                result = (Convert.ToInt32(value))
            End If
            command.Connection.Close()
            Return result
        Catch ex As SqlException
            Return 0
        Finally
            If command.Connection.State <> ConnectionState.Closed Then
                command.Connection.Close()
            End If
        End Try
    End Function
    ' SELECT RETURN BY STRING
    Public Shared Function QueryScalarString(ByVal expression As String) As String
        ' The connection is opened through ReopenConnection instead of a state check. DBNull, no
        ' row and a SqlException all give String.Empty.
        Dim sql As String = CallerVerifier.GetString2(-1144514844) & expression & CallerVerifier.GetString2(-1144185651)
        Dim command As New SqlCommand(sql, CommandConnection)
        Dim result As String = String.Empty
        Try
            ReopenConnection(CommandConnection)
            Dim value As Object = command.ExecuteScalar
            If IsDBNull(value) Then
                result = String.Empty
            Else
                result = (Convert.ToString(value))
            End If
            command.Connection.Close()
            Return result
        Catch ex As SqlException
            Return String.Empty
        Finally
            If command.Connection.State <> ConnectionState.Closed Then
                command.Connection.Close()
            End If
        End Try
    End Function
#End Region
#Region "INSERT UPDATE DELETE"
    ' GetOnly ROW COUNT
    Public Shared Function ExecuteNonQueryTransaction(ByVal sql As String, ByVal connectionKey As String, ByRef affectedRows As Integer, ByVal timeout As Integer) As Integer
        ' Uses ConnectionString2 when connectionKey is empty and ActiveConnectionString for any
        ' other value; the key's text is not used otherwise. The row count reaches the caller only
        ' through affectedRows, which keeps its passed-in value on failure. The Catch filter holds
        ' only after BeginTransaction has run, so a failure while opening, and any non-SQL
        ' exception, skip the rollback and message and propagate after the Finally.
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost, GetType(WaitForm), True, True, False)
        DataAccess2.SetControlsEnabled(False)
        Dim connection As New SqlConnection
        Dim command As New SqlCommand
        If connectionKey = String.Empty Then
            connection.ConnectionString = ConnectionString2
        Else
            connection.ConnectionString = ActiveConnectionString
        End If
        Dim transaction As SqlTransaction = Nothing
        Try
            ReopenConnection(connection)
            transaction = connection.BeginTransaction()
            command.Connection = connection
            command.Transaction = transaction
            command.CommandText = sql
            command.CommandTimeout = timeout
            affectedRows = command.ExecuteNonQuery()
            transaction.Commit()
        Catch ex As SqlException When transaction IsNot Nothing
            transaction.Rollback()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            connection.Close()
            DataAccess2.SetControlsEnabled(True)
        End Try
    End Function
    Public Shared Function ExecuteNonQueryTransactionAt(ByVal sql As String, ByVal connectionString As String, ByRef affectedRows As Integer, ByVal timeout As Integer) As Integer
        ' Same flow as ExecuteNonQueryTransaction, with the connection string passed in directly
        ' instead of being chosen by a key.
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost, GetType(WaitForm), True, True, False)
        DataAccess2.SetControlsEnabled(False)
        Dim connection As New SqlConnection
        Dim command As New SqlCommand
        Dim transaction As SqlTransaction = Nothing
        Try
            connection.ConnectionString = connectionString
            ReopenConnection(connection)
            transaction = connection.BeginTransaction()
            command.Connection = connection
            command.Transaction = transaction
            command.CommandText = sql
            command.CommandTimeout = timeout
            affectedRows = command.ExecuteNonQuery()
            transaction.Commit()
        Catch ex As SqlException When transaction IsNot Nothing
            transaction.Rollback()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            connection.Close()
            DataAccess2.SetControlsEnabled(True)
        End Try
    End Function
    Public Shared Function ExecuteNonQuery(ByVal sql As String, ByVal connectionString As String, ByRef affectedRows As Integer, ByVal timeout As Integer) As Integer
        ' Runs the statement without a transaction, so partial effects of a failing batch are not
        ' undone here. command.Connection is set only after ReopenConnection, so a failure while
        ' opening makes the Catch filter False and propagates. A SqlException from execution shows
        ' its message, and affectedRows keeps whatever the caller passed in.
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost, GetType(WaitForm), True, True, False)
        DataAccess2.SetControlsEnabled(False)
        Dim connection As New SqlConnection
        Dim command As New SqlCommand
        connection.ConnectionString = connectionString
        Try
            ReopenConnection(connection)
            command.Connection = connection
            command.CommandText = sql
            command.CommandTimeout = timeout
            affectedRows = command.ExecuteNonQuery()
        Catch ex As SqlException When command.Connection IsNot Nothing
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            connection.Close()
            DataAccess2.SetControlsEnabled(True)
        End Try
    End Function
    ' GetOnly ROW COUNT 
    Public Shared Function ExecuteNonQueryReport(ByVal sql As String, ByVal connection As SqlConnection, ByVal timeout As Integer, ByVal showMessage As Boolean, ByVal showNotice As Boolean) As Integer
        ' Runs one statement in a transaction on a connection the caller owns. It opens the
        ' connection through ReopenConnection but never closes it; only the transaction is
        ' disposed. It returns the row count, or 0 after a rollback. On success, showMessage
        ' decides whether the count is reported and showNotice whether as a notice or a message
        ' box. On failure the two flags act independently, so both can appear.
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost, GetType(WaitForm), True, True, False)
        DataAccess2.SetControlsEnabled(False)
        Dim command As New SqlCommand
        Dim transaction As SqlTransaction = Nothing
        Dim affectedRows As Integer
        Try
            ReopenConnection(connection)
            transaction = connection.BeginTransaction()
            command.Connection = connection
            command.Transaction = transaction
            command.CommandTimeout = timeout
            command.CommandText = sql
            affectedRows = command.ExecuteNonQuery()
            transaction.Commit()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If showMessage Then
                If showNotice Then
                    GridHelper.ShowWarningNotice(String.Format(CallerVerifier.GetString2(-1144514866), affectedRows))
                Else
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(CallerVerifier.GetString2(-1144514866), affectedRows), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If
        Catch ex As SqlException When transaction IsNot Nothing
            transaction.Rollback()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If showMessage Then
                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144519850) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            If showNotice Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144519850) & ex.Message.ToString, 10000)
            End If
        Catch ex As Exception When transaction IsNot Nothing
            transaction.Rollback()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If showMessage Then
                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144514935) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            If showNotice Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144514939) & ex.Message.ToString, 10000)
            End If
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If transaction IsNot Nothing Then transaction.Dispose()
            DataAccess2.SetControlsEnabled(True)
        End Try
        Return affectedRows
    End Function
    ' SCALE INSERT UPDATE
    Public Shared Function ExecuteScalarIntTransaction(ByVal sql As String, ByRef scalarResult As Integer) As Integer
        ' Runs the statement on the shared CommandConnection in a transaction and passes back the
        ' first column of the first row through scalarResult. CInt maps no row to 0, but a DBNull
        ' result throws InvalidCastException, which the SqlException Catch does not take. No
        ' CommandTimeout is set, so the SqlCommand default of 30 seconds applies. Unlike the other
        ' write methods, controls are not disabled, and the Finally closes the shared connection.
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost, GetType(WaitForm), True, True, False)
        Dim connection As New SqlConnection
        Dim command As New SqlCommand
        connection = CommandConnection
        Dim transaction As SqlTransaction = Nothing
        Try
            ReopenConnection(connection)
            transaction = connection.BeginTransaction()
            command.Connection = connection
            command.Transaction = transaction
            command.CommandText = sql
            scalarResult = CInt(command.ExecuteScalar)
            transaction.Commit()
        Catch ex As SqlException When transaction IsNot Nothing
            transaction.Rollback()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            connection.Close()
        End Try
    End Function
    Public Shared Function ExecuteNonQueryThenScalar(ByVal connectionString As String, ByVal sql As String, ByRef scalarResult As Integer) As Integer
        ' Runs the statement and then a fixed follow-up query in the same transaction and session,
        ' so the follow-up sees the statement's uncommitted effects; its first value reaches the
        ' caller through scalarResult. A SqlException rolls back both without any message. The
        ' local result is not assigned in this method, so the return value is 0 and callers read
        ' scalarResult.
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost, GetType(WaitForm), True, True, False)
        Dim result As Integer
        Dim connection As New SqlConnection
        Dim command As New SqlCommand
        connection.ConnectionString = connectionString
        Dim transaction As SqlTransaction = Nothing
        Try
            ReopenConnection(connection)
            transaction = connection.BeginTransaction()
            command.Connection = connection
            command.Transaction = transaction
            command.CommandText = sql
            command.ExecuteNonQuery()
            command.CommandText = CallerVerifier.GetString2(-1144203384)
            scalarResult = CInt(command.ExecuteScalar())
            transaction.Commit()
        Catch ex As SqlException When transaction IsNot Nothing
            transaction.Rollback()
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            connection.Close()
        End Try
        Return result
    End Function
    Public Shared Function ExecuteNonQueryAndReport(ByVal sql As String, ByVal timeout As Integer) As Integer
        ' Runs the statement in a transaction on the shared CommandConnection, closes the wait
        ' form, then shows the row count between two fixed texts in a message box and returns the
        ' count. After a SqlException it rolls back, shows the error and returns 0. In both cases
        ' the Finally closes the shared connection.
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost, GetType(WaitForm), True, True, False)
        Dim connection As New SqlConnection
        Dim command As New SqlCommand
        connection = CommandConnection
        Dim transaction As SqlTransaction = Nothing
        Try
            ReopenConnection(connection)
            transaction = connection.BeginTransaction()
            command.Connection = connection
            command.Transaction = transaction
            command.CommandText = sql
            command.CommandTimeout = timeout
            Dim affectedRows As Integer = command.ExecuteNonQuery()
            transaction.Commit()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144514927) & affectedRows & CallerVerifier.GetString2(-1144514960), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return affectedRows
        Catch ex As SqlException When transaction IsNot Nothing
            transaction.Rollback()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            connection.Close()
        End Try
    End Function
#End Region

#Region "DATATABLE"
    'DATATABLE
    Public Shared Function FillDataTable(ByVal sql As String) As DataTable
        ' Fills a DataSet with the query result under a fixed table name and returns that table.
        ' Any exception, whether from opening or from the query, yields Nothing, so callers must
        ' test for Nothing before reading rows.
        Try
            ReopenConnection(CommandConnection)
            Dim adapter As New SqlDataAdapter(sql, CommandConnection)
            Dim dataSet As New DataSet
            adapter.Fill(dataSet, CallerVerifier.GetString2(-1144166345))
            Return dataSet.Tables(CallerVerifier.GetString2(-1144166345))
        Catch
            Return Nothing
        End Try
    End Function
#End Region
#Region "SYSTEM"
    Public Shared Function ConcatenateColumnValues(ByVal sql As String, ByVal useFirstSeparator As Boolean) As String
        Try
            Dim result As String = String.Empty
            ' Joins the first column of every row, each followed by one of two fixed separators
            ' chosen by useFirstSeparator, then drops the final character; with rows A and B and a
            ' one-character separator, the result is A, separator, B. The reader lives in the
            ' shared PrimaryReader field, so a nested or concurrent call would overwrite it. If
            ' ExecuteQueryReader returns Nothing, HasRows throws and the Catch returns
            ' String.Empty.
            PrimaryReader = ExecuteQueryReader(ConnectionString2, sql, True)
            If PrimaryReader.HasRows Then
                Do While PrimaryReader.Read
                    result += (PrimaryReader(0) & (IIf(useFirstSeparator, CallerVerifier.GetString2(-1144108132), CallerVerifier.GetString2(-1144104199))))
                Loop
            End If
            If result.Length > 0 Then
                result = result.Remove(result.Length - 1, 1)
            End If
            Return result
        Catch
            Return String.Empty
        Finally
            If PrimaryReader IsNot Nothing Then PrimaryReader.Close()
        End Try
    End Function
    Public Shared Function BuildColumnList(ByVal sql As String, ByVal prefix As String, ByVal plainList As Boolean) As String
        Try
            Dim result As String = String.Empty
            ' Joins the first column of each row with the same fixed separator that
            ' BuildFilterText uses, then wraps the list between fixed texts. With plainList True
            ' one closing text is used; with False, prefix and another fixed text go after the
            ' opening text and a different closing text is used. When there are no rows, the
            ' result stays empty and is not wrapped.
            PrimaryReader = ExecuteQueryReader(ConnectionString2, sql, True)
            If PrimaryReader.HasRows Then
                Do While PrimaryReader.Read
                    result += (PrimaryReader(0) & CallerVerifier.GetString2(-1144066343))
                Loop
            End If
            If result.Length > 0 Then
                If plainList Then
                    result = CallerVerifier.GetString2(-1144074022) & result.Remove(result.Length - 1, 1) & CallerVerifier.GetString2(-1144100262)
                Else
                    result = CallerVerifier.GetString2(-1144074022) & prefix & CallerVerifier.GetString2(-1144129569) & result.Remove(result.Length - 1, 1) & CallerVerifier.GetString2(-1144051193)
                End If
            End If
            Return result
        Catch
            Return String.Empty
        Finally
            If PrimaryReader IsNot Nothing Then PrimaryReader.Close()
        End Try
    End Function
    Public Shared Function QueryIntList(ByVal sql As String) As List(Of Integer)
        ' Collects the first column of each row as an Integer. CInt throws on DBNull; the Catch
        ' then shows the message in a timed alert, and the list returned holds only the rows read
        ' before that one.
        Dim values As New List(Of Integer)
        values.Clear()
        Try
            PrimaryReader = ExecuteQueryReader(ConnectionString2, sql, True)
            ' Nothing means ExecuteQueryReader has already shown the SQL error.
            If PrimaryReader Is Nothing Then Return values
            If PrimaryReader.HasRows Then
                Do While PrimaryReader.Read
                    values.Add(CInt(PrimaryReader(0)))
                Loop
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            If PrimaryReader IsNot Nothing Then PrimaryReader.Close()
            ' Clearing the shared field after closing leaves no reader on it for the next caller
            ' to find.
            PrimaryReader = Nothing
        End Try
        Return values
    End Function
#End Region
#Region "WEB CLIENT"
    ' SELECT RETURN BY STRING
    Public Shared Function QueryStringOnConnection(ByVal sql As String, ByVal connection As SqlConnection) As String
        ' Runs on the caller's connection and closes it afterwards, even if it was open on
        ' arrival. Convert.ToString turns no row or DBNull into String.Empty, the same result as a
        ' SqlException; a SqlException is also reported in a timed alert built from a fixed
        ' pattern and the error text.
        Dim command As New SqlCommand(sql, connection)
        Dim result As String = String.Empty
        Try
            If command.Connection.State = ConnectionState.Closed Then command.Connection.Open()
            result = Convert.ToString(command.ExecuteScalar)
            command.Connection.Close()
        Catch ex As SqlException
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144514977) & String.Format(CallerVerifier.GetString2(-1144515029), ex.Message.ToString), 10000)
            Return String.Empty
        Finally
            If command.Connection.State <> ConnectionState.Closed Then command.Connection.Close()
        End Try
        Return result
    End Function
    Public Shared Function QueryStringWithConnectionString(ByVal sql As String, ByVal connectionString As String, ByVal showError As Boolean) As String
        ' Uses its own connection built from connectionString and disposes both the command and
        ' the connection. showError decides whether a SqlException shows a message box;
        ' String.Empty is returned either way.
        Dim connection As New SqlConnection(connectionString)
        Dim command As New SqlCommand(sql, connection)
        Dim result As String = String.Empty
        Try
            If command.Connection.State = ConnectionState.Closed Then command.Connection.Open()
            result = Convert.ToString(command.ExecuteScalar)
            command.Connection.Close()
        Catch ex As SqlException
            If showError Then DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144515017) & String.Format(CallerVerifier.GetString2(-1144515029), ex.Message.ToString))
            Return String.Empty
        Finally
            If command.Connection.State <> ConnectionState.Closed Then command.Connection.Close()
            command.Dispose()
            connection.Dispose()
        End Try
        Return result
    End Function
    Public Shared Function QueryFloatOnConnection(ByVal sql As String, ByVal connection As SqlConnection) As Single
        ' DBNull is tested explicitly, while no row gives Nothing, which Convert.ToSingle turns
        ' into 0. A SqlException shows a timed alert and leaves result at its starting 0. Other
        ' exceptions, such as text that Convert.ToSingle cannot parse, propagate. The caller's
        ' connection is closed on return.
        Dim command As New SqlCommand(sql, connection)
        Dim result As Single = 0
        Try
            If command.Connection.State = ConnectionState.Closed Then command.Connection.Open()
            Dim value As Object = command.ExecuteScalar()
            If value Is DBNull.Value Then result = 0 Else result = Convert.ToSingle(value)
            command.Connection.Close()
        Catch ex As SqlException
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144515069) & String.Format(CallerVerifier.GetString2(-1144515029), ex.Message.ToString), 10000)
        Finally
            If command.Connection.State <> ConnectionState.Closed Then command.Connection.Close()
        End Try
        result = result
        Return result
    End Function
    Public Shared Function QueryFloatWithConnectionString(ByVal sql As String, ByVal connectionString As String) As Single
        ' Same as QueryFloatOnConnection, but on a connection created from connectionString and
        ' disposed at the end.
        Dim connection As New SqlConnection(connectionString)
        Dim command As New SqlCommand(sql, connection)
        Dim result As Single = 0
        Try
            If command.Connection.State = ConnectionState.Closed Then command.Connection.Open()
            Dim value As Object = command.ExecuteScalar()
            If value Is DBNull.Value Then result = 0 Else result = Convert.ToSingle(value)
            command.Connection.Close()
        Catch ex As SqlException
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144515041) & String.Format(CallerVerifier.GetString2(-1144515029), ex.Message.ToString), 10000)
        Finally
            If command.Connection.State <> ConnectionState.Closed Then command.Connection.Close()
            command.Dispose()
            connection.Dispose()
        End Try
        result = result
        Return result
    End Function
    Public Shared Function QueryDecimalOnConnection(ByVal sql As String, ByVal connection As SqlConnection) As Decimal
        ' Decimal version on the caller's connection: a decimal column keeps its exact digits
        ' instead of being rounded to the nearest Single. DBNull, no row and a SqlException give
        ' 0.
        Dim command As New SqlCommand(sql, connection)
        Dim result As Decimal = 0
        Try
            If command.Connection.State = ConnectionState.Closed Then command.Connection.Open()
            Dim value As Object = command.ExecuteScalar()
            If value Is DBNull.Value Then result = 0 Else result = Convert.ToDecimal(value)
            command.Connection.Close()
        Catch ex As SqlException
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144514581) & String.Format(CallerVerifier.GetString2(-1144515029), ex.Message.ToString), 10000)
        Finally
            If command.Connection.State <> ConnectionState.Closed Then command.Connection.Close()
        End Try
        result = result
        Return result
    End Function
    Public Shared Function QueryDecimalWithConnectionString(ByVal sql As String, ByVal connectionString As String) As Decimal
        ' Decimal version on its own connection, which is disposed at the end.
        Dim connection As New SqlConnection(connectionString)
        Dim command As New SqlCommand(sql, connection)
        Dim result As Decimal = 0
        Try
            If command.Connection.State = ConnectionState.Closed Then command.Connection.Open()
            Dim value As Object = command.ExecuteScalar()
            If value Is DBNull.Value Then result = 0 Else result = Convert.ToDecimal(value)
            command.Connection.Close()
        Catch ex As SqlException
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144514585) & String.Format(CallerVerifier.GetString2(-1144515029), ex.Message.ToString), 10000)
        Finally
            If command.Connection.State <> ConnectionState.Closed Then command.Connection.Close()
            command.Dispose()
            connection.Dispose()
        End Try
        result = result
        Return result
    End Function
    Public Shared Function QueryIntWithConnectionString(ByVal sql As String, ByVal connectionString As String, ByVal timeout As Integer, ByVal showError As Boolean) As Integer
        ' CommandTimeout is set after opening, so it limits only the execution of the query.
        ' Convert.ToInt32 rounds a fractional value to the nearest even integer (2.5 gives 2, 3.5
        ' gives 4), and a value outside Integer range throws an OverflowException that this method
        ' does not catch. showError decides whether a SqlException is shown; the result is 0
        ' either way.
        Dim connection As New SqlConnection(connectionString)
        Dim command As New SqlCommand(sql, connection)
        Dim result As Integer
        Try
            If command.Connection.State = ConnectionState.Closed Then command.Connection.Open()
            command.CommandTimeout = timeout
            Dim value As Object = command.ExecuteScalar()
            If value Is DBNull.Value Then result = 0 Else result = Convert.ToInt32(value)
            command.Connection.Close()
        Catch ex As SqlException
            If showError Then DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144514573) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

            result = 0
        Finally
            If command.Connection.State <> ConnectionState.Closed Then command.Connection.Close()
            command.Dispose()
            connection.Dispose()
        End Try
        result = result
        Return result
    End Function
    Public Shared Function QueryIntOnConnection(ByVal sql As String, ByVal connection As SqlConnection, ByVal timeout As Integer) As Integer
        ' Integer version on the caller's connection: a SqlException is reported in a timed alert
        ' instead of a message box, and the connection is closed on return.
        Dim command As New SqlCommand(sql, connection)
        Dim result As Integer
        Try
            If command.Connection.State = ConnectionState.Closed Then command.Connection.Open()
            command.CommandTimeout = timeout
            Dim value As Object = command.ExecuteScalar()
            If value Is DBNull.Value Then result = 0 Else result = Convert.ToInt32(value)
            command.Connection.Close()
        Catch ex As SqlException
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144514609) & String.Format(CallerVerifier.GetString2(-1144515029), ex.Message.ToString), 10000)
            result = 0
        Finally
            If command.Connection.State <> ConnectionState.Closed Then command.Connection.Close()
        End Try
        result = result
        Return result
    End Function
    Public Shared Function QueryLongOnConnection(ByVal sql As String, ByVal connection As SqlConnection, ByVal timeout As Integer) As Long
        ' Long version: Convert.ToInt64 accepts bigint results too large for Integer, such as
        ' 3000000000. DBNull and a SqlException both give 0.
        Dim command As New SqlCommand(sql, connection)
        Dim result As Long
        Try
            If command.Connection.State = ConnectionState.Closed Then command.Connection.Open()
            command.CommandTimeout = timeout
            Dim value As Object = command.ExecuteScalar()
            If value Is DBNull.Value Then result = 0 Else result = Convert.ToInt64(value)
            command.Connection.Close()
        Catch ex As SqlException
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144514597) & String.Format(CallerVerifier.GetString2(-1144515029), ex.Message.ToString), 10000)
            result = 0
        Finally
            If command.Connection.State <> ConnectionState.Closed Then command.Connection.Close()
        End Try
        result = result
        Return result
    End Function
#End Region
End Class
