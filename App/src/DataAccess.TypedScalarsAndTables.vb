' Runs ad-hoc SQL text through SqlClient and hands back typed scalars, DataTables, an open reader,
' a transactional batch result or a list of user names. The scalar helpers either build their own
' connection from a connection string or take the caller's SqlConnection. They open it only when
' it is Closed, and their Finally block closes it again, so a passed connection ends up closed
' whatever state it arrived in. DBNull results and SqlExceptions are mostly turned into neutral
' values (0, False, empty string, DBNull or Nothing), sometimes after a timed alert, so a 0 can
' mean a real zero, a null or a failed query. The batch savers run a header statement, read back
' its identity and splice it into follow-up statements under one transaction, while DataAccess2
' disables the controls and an optional progress bar tracks the work.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports Microsoft.Win32

Partial Public NotInheritable Class DataAccess

#Region "ExecuteScalar"
  ''' <summary>
  ''' The result is converted through Int16 and widened to the Int32 return type, so a scalar
  ''' outside -32768..32767 raises OverflowException. Only SqlException is caught, so that overflow
  ''' reaches the caller. When the query returns no rows, ExecuteScalar gives Nothing rather than
  ''' DBNull, and Convert.ToInt16(Nothing) still yields 0.
  ''' </summary>
  Public Shared Function ExecuteScalarToInt16(ByVal SQL_Command As String, ByVal SQLConnection As SqlClient.SqlConnection, ByVal Time_Out As Integer) As Int32
    Dim com As New SqlCommand(SQL_Command, SQLConnection)
    Dim Value As Object
    Try
      ' The connection is opened only from Closed, so a connection the caller already opened is
      ' reused as is and is not opened twice.
      If com.Connection.State = ConnectionState.Closed Then com.Connection.Open()
      com.CommandTimeout = Time_Out
      Value = com.ExecuteScalar()
      If Value Is System.DBNull.Value Then
        ExecuteScalarToInt16 = 0
      Else
        ExecuteScalarToInt16 = Convert.ToInt16(Value)
      End If
      com.Connection.Close()
    Catch ex As SqlException
      GridHelper.ShowTimedAlert("Exception message: " & String.Format("An exception at line 215 of file C:\Users\Developer\Desktop\AlnoLin\codes\Module1.vb occurred:\r\n{0}", ex.Message.ToString), 10000)
      Return 0
    Finally
      ' ConnectionState.Closed is 0, so this closes the connection on every path where it is still
      ' open, including after an exception thrown before the close in the Try block.
      If CInt(com.Connection.State) <> 0 Then
        com.Connection.Close()
      End If
    End Try
  End Function

  ''' <summary>
  ''' Builds a private connection from the connection string for this one call. Unlike the Int16
  ''' variant, the full Int32 range is accepted before an overflow is raised.
  ''' </summary>
  Public Shared Function ExecuteScalarInt(ByVal sql_command As String, ByVal ConnectToSql As String, ByVal Time_Out As Integer) As Int32
    Dim con As New SqlClient.SqlConnection(ConnectToSql)
    Dim com As New SqlCommand(sql_command, con)
    Dim Value As Object
    Try
      If com.Connection.State = ConnectionState.Closed Then com.Connection.Open()
      com.CommandTimeout = Time_Out
      Value = com.ExecuteScalar()

      If Value Is System.DBNull.Value Then
        ExecuteScalarInt = 0
      Else
        ExecuteScalarInt = Convert.ToInt32(Value)
      End If
      com.Connection.Close()

    Catch ex As SqlException
      GridHelper.ShowTimedAlert("Exception message: " & String.Format("An exception at line 241 of file C:\Users\Developer\Desktop\AlnoLin\codes\Module1.vb occurred:\r\n{0}", ex.Message.ToString), 10000)
      Return 0
    Finally
      If CInt(com.Connection.State) <> 0 Then
        com.Connection.Close()
      End If
    End Try
  End Function

  ''' <summary>
  ''' Despite its name this overload goes through ExecuteScalarInt, so it converts with ToInt32 and
  ''' does not apply the Int16 range.
  ''' </summary>
  Public Shared Function ExecuteScalarToInt16FromConnString(ByVal sql_command As String, ByVal ConnectToSql As String, ByVal Time_Out As Integer) As Int32
    Return ExecuteScalarInt(sql_command, ConnectToSql, Time_Out)
  End Function

  ' The same read on an existing connection (ConnectionString3), which some callers pass instead.
  Public Shared Function ExecuteScalarToInt16FromConnString(ByVal sql_command As String, ByVal ConnectToSql As SqlConnection, ByVal Time_Out As Integer) As Int32
    Return QueryIntOnConnection(sql_command, ConnectToSql, Time_Out)
  End Function

  ''' <summary>
  ''' A byte scalar on a private connection. Values outside 0..255 raise OverflowException from
  ''' Convert.ToByte, which is not caught here.
  ''' </summary>
  Public Shared Function ExecuteScalarToByteFromConnString(ByVal sql_command As String, ByVal ConnectToSql As String, ByVal Time_Out As Integer) As Byte
    Dim con As New SqlClient.SqlConnection(ConnectToSql)
    Dim com As New SqlCommand(sql_command, con)
    Dim Value As Object
    Try
      If com.Connection.State = ConnectionState.Closed Then com.Connection.Open()
      com.CommandTimeout = Time_Out
      Value = com.ExecuteScalar()

      If Value Is System.DBNull.Value Then
        ExecuteScalarToByteFromConnString = 0
      Else
        ExecuteScalarToByteFromConnString = Convert.ToByte(Value)
      End If
      com.Connection.Close()

    Catch ex As SqlException
      GridHelper.ShowTimedAlert("Exception message: " & String.Format("An exception at line 266 of file C:\Users\Developer\Desktop\AlnoLin\codes\Module1.vb occurred:\r\n{0}", ex.Message.ToString), 10000)
      Return 0
    Finally
      If CInt(com.Connection.State) <> 0 Then
        com.Connection.Close()
      End If
    End Try
  End Function

  ''' <summary>
  ''' The same byte read as ExecuteScalarToByteFromConnString, but on the caller's connection, which
  ''' is closed again afterwards.
  ''' </summary>
  Public Shared Function ExecuteScalarToByte(ByVal sql_command As String, ByVal SQLConnection As SqlClient.SqlConnection, ByVal Time_Out As Integer) As Byte
    Dim com As New SqlCommand(sql_command, SQLConnection)
    Dim Value As Object
    Try
      If com.Connection.State = ConnectionState.Closed Then com.Connection.Open()
      com.CommandTimeout = Time_Out
      Value = com.ExecuteScalar()

      If Value Is System.DBNull.Value Then
        ExecuteScalarToByte = 0
      Else
        ExecuteScalarToByte = Convert.ToByte(Value)
      End If
      com.Connection.Close()

    Catch ex As SqlException
      GridHelper.ShowTimedAlert("Exception message: " & String.Format("An exception at line 292 of file C:\Users\Developer\Desktop\AlnoLin\codes\Module1.vb occurred:\r\n{0}", ex.Message.ToString), 10000)
      Return 0
    Finally
      If CInt(com.Connection.State) <> 0 Then
        com.Connection.Close()
      End If
    End Try
  End Function

  Public Shared Function ExecuteScalarToCheckedByte(ByVal sql_command As String, ByVal SQLConnection As SqlClient.SqlConnection, ByVal Time_Out As Integer) As Byte
    Dim com As New SqlCommand(sql_command, SQLConnection)
    Dim Value As Object
    Try
      If com.Connection.State = ConnectionState.Closed Then com.Connection.Open()
      com.CommandTimeout = Time_Out
      Value = com.ExecuteScalar()

      If Value Is System.DBNull.Value Then
        ExecuteScalarToCheckedByte = 0
      Else
        ' The value passes through Int16 first, so a decimal is rounded before the byte range is
        ' checked. For example, 2.5 becomes 2 because Convert rounds half to even, and 300 passes
        ' the Int16 step but then fails in CByte with OverflowException.
        ExecuteScalarToCheckedByte = CByte(Convert.ToInt16(Value))
      End If
      com.Connection.Close()

    Catch ex As SqlException
      GridHelper.ShowTimedAlert("Exception message: " & String.Format("An exception at line 318 of file C:\Users\Developer\Desktop\AlnoLin\codes\Module1.vb occurred:\r\n{0}", ex.Message.ToString), 10000)
      Return 0
    Finally
      If CInt(com.Connection.State) <> 0 Then
        com.Connection.Close()
      End If
    End Try
  End Function

  ''' <summary>
  ''' Returns the raw scalar with no conversion. A SqlException yields DBNull after the alert, while
  ''' an empty result yields Nothing, so callers should test for both.
  ''' </summary>
  Public Shared Function ExecuteScalarObject(ByVal sql_command As String, ByVal SQLConnection As SqlClient.SqlConnection) As Object
    Dim sqlCommand1 As New SqlCommand(sql_command, SQLConnection)
    Dim oReturn As Object = DBNull.Value
    Try
      If sqlCommand1.Connection.State = ConnectionState.Closed Then sqlCommand1.Connection.Open()
      oReturn = sqlCommand1.ExecuteScalar()
      sqlCommand1.Connection.Close()
    Catch ex As SqlException
      GridHelper.ShowTimedAlert("Exception message: " & String.Format("An exception at line 337 of file C:\Users\Developer\Desktop\AlnoLin\codes\Module1.vb occurred:\r\n{0}", ex.Message.ToString), 10000)
    Finally
      If CInt(sqlCommand1.Connection.State) <> 0 Then
        sqlCommand1.Connection.Close()
      End If
    End Try
    Return oReturn
  End Function
  ''' <summary>
  ''' The raw-object read on a private connection built from the string. It has no timeout argument,
  ''' so the command keeps its default timeout.
  ''' </summary>
  Public Shared Function ExecuteScalarObjectFromConnString(ByVal sql_command As String, ByVal ConnectToSql As String) As Object
    Dim con As New SqlClient.SqlConnection(ConnectToSql)
    Dim com As New SqlCommand(sql_command, con)
    Dim oReturn As Object = DBNull.Value
    Try
      If com.Connection.State = ConnectionState.Closed Then com.Connection.Open()
      oReturn = com.ExecuteScalar()
      com.Connection.Close()
    Catch ex As SqlException
      GridHelper.ShowTimedAlert("Exception message: " & String.Format("An exception at line 354 of file C:\Users\Developer\Desktop\AlnoLin\codes\Module1.vb occurred:\r\n{0}", ex.Message.ToString), 10000)
    Finally
      If CInt(com.Connection.State) <> 0 Then
        com.Connection.Close()
      End If
    End Try
    Return oReturn
  End Function


  ''' <summary>
  ''' Convert.ToBoolean turns a nonzero number into True and Nothing (no rows) into False. A DBNull
  ''' scalar raises InvalidCastException, which is not a SqlException and so leaves the method.
  ''' </summary>
  Public Shared Function ExecuteScalarToBool(ByVal sql_command As String, ByVal SQLConnection As SqlClient.SqlConnection) As Boolean
    Dim sqlCommand1 As New SqlCommand(sql_command, SQLConnection)
    Dim oReturn As Boolean = False
    ExecuteScalarToBool = False
    Try
      If sqlCommand1.Connection.State = ConnectionState.Closed Then sqlCommand1.Connection.Open()
      oReturn = Convert.ToBoolean(sqlCommand1.ExecuteScalar())
      sqlCommand1.Connection.Close()
      ExecuteScalarToBool = oReturn
    Catch ex As SqlException
      GridHelper.ShowTimedAlert("Exception message: " & String.Format("An exception at line 375 of file C:\Users\Developer\Desktop\AlnoLin\codes\Module1.vb occurred:\r\n{0}", ex.Message.ToString), 10000)
    Finally
      If CInt(sqlCommand1.Connection.State) <> 0 Then
        sqlCommand1.Connection.Close()
      End If
    End Try
    Return ExecuteScalarToBool
  End Function

  ''' <summary>
  ''' Returns the VB integer form of the Boolean, so a True scalar comes back as -1, not 1, and
  ''' False as 0.
  ''' </summary>
  Public Shared Function ExecuteScalarBoolToIntFromConnString(ByVal sql_command As String, ByVal ConnectToSql As String) As Integer
    Dim con As New SqlClient.SqlConnection(ConnectToSql)
    Dim com As New SqlCommand(sql_command, con)
    Dim oReturn As Boolean = False
    ExecuteScalarBoolToIntFromConnString = 0
    Try
      If com.Connection.State = ConnectionState.Closed Then com.Connection.Open()
      oReturn = Convert.ToBoolean(com.ExecuteScalar())
      com.Connection.Close()
      ExecuteScalarBoolToIntFromConnString = CInt(oReturn)
    Catch ex As SqlException
      GridHelper.ShowTimedAlert("Exception message: " & String.Format("An exception at line 398 of file C:\Users\Developer\Desktop\AlnoLin\codes\Module1.vb occurred:\r\n{0}", ex.Message.ToString), 10000)
    Finally
      If CInt(com.Connection.State) <> 0 Then
        com.Connection.Close()
      End If
    End Try
    Return ExecuteScalarBoolToIntFromConnString
  End Function

  Public Shared Function CheckExistsInTable(ByVal sql_command As String, ByVal SQLConnection As SqlClient.SqlConnection) As Integer
    ' NULLIF(x, NULL) always returns x, because comparing with NULL is never true. The wrapper
    ' therefore just selects sql_command as one scalar expression in exactly one row. The caller
    ' must pass an expression, such as a parenthesised subquery like (SELECT COUNT(*) FROM T WHERE
    ' ...), not a full statement.
    Dim newSqlQuery As String = "SELECT NULLIF(" & sql_command & ",null)"
    Dim com As New SqlCommand(newSqlQuery, SQLConnection)
    Dim oReturn As Boolean = False
    CheckExistsInTable = 0
    Try
      If com.Connection.State = ConnectionState.Closed Then com.Connection.Open()
      oReturn = Convert.ToBoolean(com.ExecuteScalar())
      com.Connection.Close()
      ' CInt(True) is -1, so a count of 3 becomes True and then -1. A count of 0 becomes 0, so
      ' callers should test for nonzero rather than for 1.
      CheckExistsInTable = CInt(oReturn)
    Catch ex As SqlException
      GridHelper.ShowTimedAlert("Exception message: " & String.Format("An exception at line 421 of file C:\Users\Developer\Desktop\AlnoLin\codes\Module1.vb occurred:\r\n{0}", ex.Message.ToString), 10000)
    Finally
      If CInt(com.Connection.State) <> 0 Then
        com.Connection.Close()
      End If
    End Try
    Return CheckExistsInTable
  End Function

  ''' <summary>
  ''' The NULLIF wrapper guarantees one row, so only DBNull needs handling here. A SqlException
  ''' returns 0 silently, with no alert.
  ''' </summary>
  Public Shared Function ExecuteScalarToSingle(ByVal sql_command As String, ByVal SQLConnection As SqlClient.SqlConnection) As Single
    Dim newSqlQuery As String = "SELECT NULLIF(" & sql_command & ",null)"
    Dim com As New SqlCommand(newSqlQuery, SQLConnection)
    Dim intValue As Object
    Try
      If com.Connection.State = ConnectionState.Closed Then com.Connection.Open()
      intValue = com.ExecuteScalar()
      If intValue Is System.DBNull.Value Then
        ExecuteScalarToSingle = 0
      Else
        ExecuteScalarToSingle = CSng(intValue)
      End If
      com.Connection.Close()

      Return ExecuteScalarToSingle

    Catch ex As SqlException
      Return 0
    Finally
      If CInt(com.Connection.State) <> 0 Then
        com.Connection.Close()
      End If
    End Try
  End Function
  ''' <summary>
  ''' Uses Convert.ToSingle, so numeric strings from the server are parsed with the current culture.
  ''' Every path assigns oReturn before returning, and a SqlException gives 0 without an alert.
  ''' </summary>
  Public Shared Function ExecuteScalarToSingleOrDefault(ByVal sql_command As String, ByVal SQLConnection As SqlClient.SqlConnection) As Single
    Dim newSqlQuery As String = "SELECT NULLIF(" & sql_command & ",null)"
    Dim com As New SqlCommand(newSqlQuery, SQLConnection)
    Dim intValue As Object
    Dim oReturn As Single = -1
    Try
      If com.Connection.State = ConnectionState.Closed Then com.Connection.Open()
      intValue = com.ExecuteScalar()

      If IsDBNull(intValue) Then
        oReturn = 0
      Else
        oReturn = Convert.ToSingle(intValue)
      End If
      com.Connection.Close()

      Return oReturn

    Catch ex As SqlException
      Return 0
    Finally
      If CInt(com.Connection.State) <> 0 Then
        com.Connection.Close()
      End If
    End Try
  End Function

  ''' <summary>
  ''' Same pattern as the Single read, with Int32 conversion. Decimals are rounded half to even, so
  ''' 7.5 gives 8 and 6.5 gives 6, and values past the Int32 range throw OverflowException to the
  ''' caller.
  ''' </summary>
  Public Shared Function ExecuteScalarToInt32(ByVal sql_command As String, ByVal SQLConnection As SqlClient.SqlConnection) As Integer
    Dim newSqlQuery As String = "SELECT NULLIF(" & sql_command & ",null)"
    Dim com As New SqlCommand(newSqlQuery, SQLConnection)
    Dim intValue As Object
    Dim oReturn As Integer = -1
    Try
      If com.Connection.State = ConnectionState.Closed Then com.Connection.Open()
      intValue = com.ExecuteScalar()

      If IsDBNull(intValue) Then
        oReturn = 0
      Else
        oReturn = Convert.ToInt32(intValue)
      End If
      com.Connection.Close()

      Return oReturn

    Catch ex As SqlException
      Return 0
    Finally
      If CInt(com.Connection.State) <> 0 Then
        com.Connection.Close()
      End If
    End Try
  End Function

  Public Shared Function ExecuteScalarToString(ByVal sql_command As String, ByVal SQLConnection As SqlClient.SqlConnection) As String
    Dim newSqlQuery As String = " SELECT NULLIF(" & sql_command & ",null)"
    Dim com As New SqlCommand(newSqlQuery, SQLConnection)
    Dim strValue As Object
    Dim oReturn As String = String.Empty
    Try
      ' Here ReopenConnection prepares the caller's connection, instead of the closed-state check
      ' the other scalar helpers use.
      ReopenConnection(SQLConnection)
      strValue = com.ExecuteScalar()
      ' Both a SQL NULL and a SqlException give String.Empty, so an empty result cannot be told
      ' apart from a failed query.
      If IsDBNull(strValue) Then
        oReturn = String.Empty
      Else
        oReturn = Convert.ToString(strValue)
      End If
      com.Connection.Close()
      Return oReturn
    Catch ex As SqlException
      Return String.Empty
    Finally
      If CInt(com.Connection.State) <> 0 Then
        com.Connection.Close()
      End If
    End Try
  End Function

#End Region
#Region "Fill DataTable"
  ''' <summary>
  ''' The form's controls are disabled for the whole fill, and Finally re-enables them on every
  ''' path, including the error return.
  ''' </summary>
  Public Shared Function FillDataTable(ByVal sql_command As String, ByVal Tablename As String, ByVal SQLConnection As SqlClient.SqlConnection) As DataTable
    Dim xoReturn As DataTable
    Try
      DataAccess2.SetControlsEnabled(False)
      ' An empty command only raises an alert and the method carries on, so the outcome then
      ' depends on what the adapter does with that command.
      If sql_command = String.Empty Then
        GridHelper.ShowTimedAlert(TranslationModule.Translate("Error fill data table: command is empty!"), 10000)
      End If
      ReopenConnection(SQLConnection)
      Dim adpt As New SqlDataAdapter(sql_command, SQLConnection)
      Dim ds As New DataSet()
      ' Fill creates the table under Tablename inside the new DataSet, which is why it can be
      ' looked up by that same name on the next step.
      adpt.Fill(ds, Tablename)
      xoReturn = ds.Tables(Tablename)
    Catch ex As Exception
      ' Any exception, not only SqlException, is reported with the failing command text and turned
      ' into Nothing, so callers must check for Nothing before use.
      GridHelper.ShowTimedAlert("Error fill data table: " & ex.Message.ToString & "-Command: " & sql_command, 10000)
      Return Nothing
    Finally
      DataAccess2.SetControlsEnabled(True)
    End Try
    Return xoReturn
  End Function

  ''' <summary>
  ''' Reuses a command the caller prepared, whose connection must already be open, and overwrites
  ''' its CommandText. A Nothing sql_command throws inside the Try block and ends as Nothing, just
  ''' like an empty one.
  ''' </summary>
  Public Shared Function ReadDataTable(ByVal sql_command As String, ByVal Tablename As String, ByVal SqlCm As SqlCommand) As DataTable
    Dim newSqlQuery As String
    Try
      If sql_command.Length = 0 Then Return Nothing
      newSqlQuery = sql_command
      SqlCm.CommandText = newSqlQuery
      Dim Reader As SqlDataReader = SqlCm.ExecuteReader()
      If Reader Is Nothing Then Return Nothing
      Dim sqlTb As New DataTable()
      sqlTb.TableName = Tablename
      ' Load reads the reader's rows and builds the table's columns from the reader's schema.
      sqlTb.Load(Reader)
      ReadDataTable = sqlTb
    Catch
      ReadDataTable = Nothing
    End Try

    Return ReadDataTable
  End Function

  ''' <summary>
  ''' Owns its connection from start to finish: it is disposed in Finally whether the fill succeeds
  ''' or fails. Every failure yields Nothing with no alert.
  ''' </summary>
  Public Shared Function FillDataTableFromConnString(ByVal sql_command As String, ByVal Tablename As String, ByVal ConnectToSql As String) As DataTable
    Dim adpt As SqlDataAdapter
    Dim ds As DataSet
    Dim con As New SqlClient.SqlConnection(ConnectToSql)
    Try
      ReopenConnection(con)
      adpt = New SqlDataAdapter(sql_command, con)
      ds = New DataSet()
      adpt.Fill(ds, Tablename)
      FillDataTableFromConnString = ds.Tables(Tablename)
    Catch Exp As Exception
      FillDataTableFromConnString = Nothing
    Finally
      con.Dispose()
      con = Nothing
    End Try
  End Function
#End Region
  '------------------------------------------------------------------ Create SqlReader Object ------------------------------------------------------------------
#Region "Create SQLREADER Object"
  ''' <summary>
  ''' Because of CommandBehavior.CloseConnection, closing the returned reader also closes the
  ''' connection made here, so the caller owns the reader and must close it. A failed open or
  ''' execute returns Nothing.
  ''' </summary>
  Shared Function OpenReader(ByVal cx As String, ByVal SQL_Command As String) As SqlClient.SqlDataReader
    Try
      Dim con As New SqlClient.SqlConnection(cx)
      Dim com As New SqlClient.SqlCommand(SQL_Command, con)
      com.Connection.Open()
      Return com.ExecuteReader(CommandBehavior.CloseConnection)
    Catch ex As Exception
      Return Nothing
    End Try
  End Function


  '---------------------------------------------------------------- Execute SQL with Transaction ----------------------------------------------------------------------
  Public Shared Function ExecuteBatchWithProgress(ByVal CN As SqlClient.SqlConnection, ByVal Parent As DevExpress.XtraEditors.XtraForm, ByVal strSQL As String,
                                            ByVal is_newID As Boolean, ByVal lstr As List(Of String), ByVal vNewRCD As Integer, Pb As DevExpress.XtraBars.BarEditItem, ProcessCaption As String, ByVal rProgressBar As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar, Percent As Boolean) As Integer
    Dim Sqlcm As SqlClient.SqlCommand
    Dim nError As Integer
    Dim Acn As SqlClient.SqlConnection
    Try
      DataAccess2.SetControlsEnabled(False)
      Acn = New SqlClient.SqlConnection()
      Sqlcm = New SqlClient.SqlCommand()
      ' The work runs on the caller's connection CN, so the transaction, and the Close in the
      ' inner Finally, act on that connection.
      Acn = CN
      ReopenConnection(Acn)
      Dim trans As SqlTransaction = Acn.BeginTransaction()
      Sqlcm.Connection = Acn
      Sqlcm.Transaction = trans
      Try
        If strSQL.Length > 0 Then
          Sqlcm.CommandText = strSQL
          ' With is_newID, the header statement runs first and @@Identity then reads the last
          ' identity created on this connection. That replaces the vNewRCD the caller passed.
          ' Without is_newID, the caller's vNewRCD is kept.
          If is_newID = True Then
            Sqlcm.ExecuteScalar()
            Sqlcm.CommandText = "Select @@Identity"
            vNewRCD = CInt(Sqlcm.ExecuteScalar())
          Else
            Sqlcm.ExecuteNonQuery()
          End If
        End If

        If Pb Is Nothing = False Then
          Pb.Visibility = BarItemVisibility.Always
          ' The bar runs from 0 to lstr.Count - 1, matching the loop index shown in EditValue
          ' while the statements are processed.
          rProgressBar.Maximum = lstr.Count - 1
          rProgressBar.Minimum = 0
          rProgressBar.PercentView = Percent
          Pb.EditValue = 0
          Pb.Caption = ProcessCaption
        End If
        ' Follow-up statements run and the commit happens only for a positive vNewRCD. Otherwise
        ' nothing is committed, and closing Acn discards the header work with the pending
        ' transaction.
        If vNewRCD > 0 Then
          For nError = 0 To lstr.Count - 1
            If lstr(nError).Trim.Length > 0 Then
              If Pb Is Nothing = False Then
                Pb.EditValue = nError
                Pb.Refresh()
              End If
              If is_newID = True Then
                ' The token EditID becomes the header id, so with vNewRCD 57, "VALUES (EditID, 1)"
                ' becomes "VALUES (57, 1)". The list object is the caller's own, so the caller
                ' sees the rewritten strings afterwards.
                lstr(nError) = lstr(nError).Replace("EditID", vNewRCD.ToString)
              End If
              Sqlcm.CommandText = lstr(nError)
              Sqlcm.ExecuteNonQuery()
            End If
          Next
          trans.Commit()
        End If
        ' A success notice appears only when the TablePrinterCheck setting equals 1.
        If SettingsKey.GetValue("TablePrinterCheck", False) = 1 Then GridHelper.ShowWarningNotice(TranslationModule.Translate("SavedSuccessfully"))
        ExecuteBatchWithProgress = vNewRCD
      Catch ex As SqlException
        ' On a SqlException the whole batch is rolled back, the text of the failing command is
        ' shown, and the server error number is kept in FormLauncher.SequenceNumber for the caller
        ' to inspect.
        trans.Rollback()
        XtraMessageBox.Show("Error save form: " & ex.Message.ToString & "-Command: " & Sqlcm.CommandText)
        vNewRCD = 0
        FormLauncher.SequenceNumber = ex.Number
        ExecuteBatchWithProgress = 0
        Return ExecuteBatchWithProgress
      Finally
        Acn.Close()
      End Try
    Catch ex As Exception
      XtraMessageBox.Show("Error save form: " & ex.Message.ToString)
      ExecuteBatchWithProgress = 0
      Exit Function
    Finally
      ' Hides the progress bar and re-enables the controls whether the batch succeeded, failed or
      ' never started.
      If Pb Is Nothing = False Then Pb.Visibility = BarItemVisibility.Never
      DataAccess2.SetControlsEnabled(True)
    End Try
  End Function

  Public Shared Function ExecuteBatchWithDataTable(ByVal CN As SqlClient.SqlConnection, ByVal Parent As DevExpress.XtraEditors.XtraForm, ByVal strSQL As String,
                            ByVal is_newID As Boolean, ByVal lstr As List(Of String), ByVal vNewRCD As Integer, dtGrid As DataTable) As Integer
    Dim Sqlcm As SqlClient.SqlCommand
    Dim nError As Integer
    Dim Acn As SqlClient.SqlConnection

    ' When CheckNotLocked fails, the method returns 0 before any control is disabled or any
    ' connection is touched.
    If DataAccess2.CheckNotLocked() = False Then Return 0
    DataAccess2.SetControlsEnabled(False)
    Acn = New SqlClient.SqlConnection()
    Sqlcm = New SqlClient.SqlCommand()
    Acn = CN
    ReopenConnection(Acn)
    Dim trans As SqlTransaction = Acn.BeginTransaction()
    Sqlcm.Connection = Acn
    Sqlcm.Transaction = trans
    Try
      Try
        If strSQL.Length > 0 Then
          Sqlcm.CommandText = strSQL
          If is_newID = True Then
            Sqlcm.ExecuteScalar()
            Sqlcm.CommandText = "Select @@Identity"
            vNewRCD = CInt(Sqlcm.ExecuteScalar())
          Else
            Sqlcm.ExecuteNonQuery()
          End If
        Else
          ' An empty header statement counts as nothing to save: the user is told so and 0 is
          ' returned. The inner Finally still closes the connection, and the outer one disposes
          ' the transaction.
          XtraMessageBox.Show(TranslationModule.Translate("No Edit"), TranslationModule.Translate("Save"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
          Return 0
        End If
        If vNewRCD > 0 Then
          For nError = 0 To lstr.Count - 1
            If lstr(nError).Trim.Length > 0 Then
              If is_newID = True Then lstr(nError) = lstr(nError).Replace("EditID", vNewRCD.ToString)
              Sqlcm.CommandText = lstr(nError)
              Sqlcm.ExecuteNonQuery()
              ' Each follow-up statement gets its own identity, iNewRCD, which is separate from
              ' the header id that replaced EditID in the statement text.
              Sqlcm.CommandText = "Select @@Identity"
              Dim iNewRCD As Integer = CInt(Sqlcm.ExecuteScalar())
              Dim r As DataRow
              Dim rkey As String
              For Each r In dtGrid.Rows

                ' The dtGrid rows whose Col equals the current statement index hold extra SQL in
                ' Key. EditID there is replaced by that statement's own identity. For example, if
                ' statement 2 creates identity 812, every row with Col 2 runs its Key text with
                ' 812 in place of EditID.
                If r("Col") = nError And is_newID = True Then
                  rkey = r("Key")
                  rkey = rkey.Replace("EditID", iNewRCD.ToString)
                  Sqlcm.CommandText = rkey
                  Sqlcm.ExecuteNonQuery()
                End If
              Next
            End If
          Next
          trans.Commit()

        End If
        If SettingsKey.GetValue("TablePrinterCheck", False) = 1 Then GridHelper.ShowWarningNotice(String.Empty)
        ExecuteBatchWithDataTable = vNewRCD
      Catch ex As Exception
        ' Unlike the progress variant, this catches any exception and rolls back the whole batch,
        ' including the header statement.
        trans.Rollback()
        XtraMessageBox.Show("Error save form: " & ex.Message.ToString)
        vNewRCD = 0
        ExecuteBatchWithDataTable = 0
        Return ExecuteBatchWithDataTable
      Finally
        Acn.Close()
      End Try
    Catch ex As Exception
      XtraMessageBox.Show("Error save form: " & ex.Message.ToString)
      ExecuteBatchWithDataTable = 0
      Return ExecuteBatchWithDataTable
    Finally
      ' The transaction was begun outside the Try blocks, so it is disposed here on every path,
      ' after the connection has been closed.
      trans.Dispose()
      trans = Nothing
      DataAccess2.SetControlsEnabled(True)
    End Try
  End Function

#End Region
#Region "GetRegistity"
  ''' <summary>
  ''' For the keysa role only the secondary value, in upper case, is returned. Otherwise the
  ''' distinct recipient names are read from Messages_To_Inbox, leaving out the four built-in names.
  ''' Every other name is kept when sString is True; when it is False, a name is kept only if
  ''' RecordExists confirms it for MakeOrderNoCheck.
  ''' </summary>
  Shared Function GetSelectableNames(ByVal ConnectionName As String, ByVal sString As Boolean) As List(Of String)
    Try
      Dim vStringDefault As New List(Of String)({"EveryOne", "Creator", "Programmer", "Public"})
      Dim RoleID As String = ReadPrimaryValue()
      Dim oReturn As New List(Of String)
      If RoleID = "keysa" Then
        oReturn.Add(ReadSecondaryValue().ToUpper)
      Else
        Dim sqlstr As String = "SELECT Distinct TO_UserName FROM Messages_To_Inbox where TO_UserName <> 'Officer' or From_UserName <> 'Officer' order by TO_UserName"
        ' The result is held in the shared CurrentReader field and is closed and cleared once the
        ' loop ends, so that field stays in use during this loop.
        CurrentReader = ExecuteQueryReader(ReadRegistryConnection(False, ConnectionName), sqlstr, True)
        If CurrentReader.HasRows = True Then
          Do While CurrentReader.Read
            If vStringDefault.Contains(CurrentReader("TO_UserName")) = False Then
              If sString = True Then
                oReturn.Add(CurrentReader("TO_UserName"))
              Else
                If SqlClauseBuilder.RecordExists(CurrentReader("TO_UserName"), "MakeOrderNoCheck") = True Then oReturn.Add(CurrentReader("TO_UserName"))
              End If
            End If

          Loop
        End If
        CurrentReader.Close()
        CurrentReader = Nothing
      End If
      ' The DefaultOptionUser setting is added in upper case when it is not already in the list.
      ' Contains is case-sensitive, so a database name "ann" and a setting "Ann" both end up in
      ' the list, as "ann" and "ANN".
      If SettingsKey.GetValue("DefaultOptionUser", String.Empty).ToString.Length > 0 Then
        If oReturn.Contains(SettingsKey.GetValue("DefaultOptionUser", String.Empty).ToString.ToUpper) = False Then oReturn.Add(SettingsKey.GetValue("DefaultOptionUser", String.Empty).ToString.ToUpper)
      End If
      Return oReturn
    Catch ex As Exception
      ' Any failure shows the message and returns Nothing instead of an empty list.
      GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
      Return Nothing
    End Try
  End Function
#End Region


End Class
