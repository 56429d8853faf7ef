' Wraps database work for the program's forms: scalar reads, readers, table fills, transactional
' statements, script batches and SQL text built from editor controls. Most public methods first
' test DataAccess.IsDirty and, when it is set, pass their arguments to a DataAccess counterpart
' over the SqlClient connection DataAccess.Connection. Otherwise they use OLE DB through
' SharedConnection, ConnectionString or an Access file path opened with the ACE provider. Long
' operations bracket their work with SetControlsEnabled(False) and then True. Loading and saving
' align by index: GetTableSchema yields parallel column lists, FillControlsFromReader fills values
' in the same order, and BuildSaveSql or BuildUpdateSql read the controls back using those lists.
Imports System.Data.OleDb
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataAccess2

    ''' <summary>
    ''' Composite format for three decimals with group separators: String.Format(DefaultSetting,
    ''' 1234.5) gives 1,234.500 under an English culture.
    ''' </summary>
    Public Shared DefaultSetting As String = "{0:n3}"
    ''' <summary>
    ''' OLE DB connection string for the local file. FillDataTable, FillDataTableWithFallback,
    ''' ExecuteScalarDecimalDefault, LoadSchemaNames and the reader-based helpers such as
    ''' FillControlsFromReader, ConcatenateColumn and ReadIntList each build their own connection
    ''' from it.
    ''' </summary>
    Public Shared ConnectionString As String
    ' The local data file that the program opens (FileListForm picks it, the exports name it).
    Public Shared DefaultFileName As String = String.Empty
    ''' <summary>
    ''' One OLE DB connection reused by most scalar, transactional and batch methods. Many of them
    ''' close it when they finish, so each user reopens it first, either through EnsureOpen or with
    ''' an Open when its State is Closed. A reader opened on it with CloseConnection, as in
    ''' ExecuteReaderOnSelected, closes it when that reader closes.
    ''' </summary>
    Public Shared SharedConnection As New OleDbConnection

    ''' <summary>
    ''' The local file's connection string under the name the readers use.
    ''' </summary>
    Public Shared ReadOnly Property OleConnection As String
        Get
            Return ConnectionString
        End Get
    End Property
    Public Shared ReaderCacheOne As OleDbDataReader
    Public Shared ReaderCacheTwo As OleDbDataReader
    Public Shared ReaderCacheThree As OleDbDataReader
    ''' <summary>
    ''' Read by ExecuteReaderOnSelected when useShared is False and passed to OpenConnection, which
    ''' places it in the Data Source of an ACE connection string. It must therefore hold a file path
    ''' rather than a full connection string.
    ''' </summary>
    Public Shared ExtraConnectionString As String
    Public Shared ExtraValue As String
    ' The name of the table the margin report fills. Its text is not in the source, so it holds the
    ' placeholder "cnk".
    Public Shared MarginTableName As String = "cnk"

    ''' <summary>
    ''' Enables or disables the four navigation items of the main host form. It touches only items
    ''' whose Tag equals 1, so items switched off for other reasons stay off. Callers disable before
    ''' a query and re-enable in a Finally. Any error here is shown as a ten-second alert instead of
    ''' being thrown, so a failing toggle never stops the query it surrounds.
    ''' </summary>
    Public Shared Sub SetControlsEnabled(ByVal enabled As Boolean)
        Try
            If AppHost.AppHost.AppHost.NavItem1.Tag = 1 Then AppHost.AppHost.AppHost.NavItem1.Enabled = enabled
            If AppHost.AppHost.AppHost.NavItem2.Tag = 1 Then AppHost.AppHost.AppHost.NavItem2.Enabled = enabled
            If AppHost.AppHost.AppHost.NavItem3.Tag = 1 Then AppHost.AppHost.AppHost.NavItem3.Enabled = enabled
            If AppHost.AppHost.AppHost.NavItem4.Tag = 1 Then AppHost.AppHost.AppHost.NavItem4.Enabled = enabled
        Catch ex As Exception
            GridHelper.ShowTimedAlert("SetNavbar " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a table's column layout into a ColumnLists. Its Fields, Sorts, Alignments, Widths and
    ''' Filters lists hold one entry per column in schema order, so index i names the same column in
    ''' every list; BuildSaveSql and BuildUpdateSql depend on that alignment with their controls
    ''' list. Formats lists only the columns that pass a second, key-info schema pass. Returns
    ''' Nothing on any failure, and the Finally re-enables the navigation items on every path.
    ''' </summary>
    Public Shared Function GetTableSchema(ByVal tableName As String) As ProcessingState.ColumnLists
        Try
            SetControlsEnabled(False)

            ' With DataAccess.IsDirty set, the layout comes from FormLauncher.LoadFormDefinition
            ' over the SqlClient connection and nothing below runs.
            If DataAccess.IsDirty Then
                Return FormLauncher.LoadFormDefinition(tableName, DataAccess.Connection, DataAccess.ConnectionString)
            End If

            Dim columns_ As New ProcessingState.ColumnLists
            columns_.Fields = New ArrayList
            columns_.Alignments = New ArrayList
            columns_.Sorts = New ArrayList
            columns_.Widths = New ArrayList
            columns_.Filters = New ArrayList

            ' The schema command runs on SharedConnection, which must be open before
            ' ExecuteReader; it is left open here.
            EnsureOpen(SharedConnection)
            Dim cmd_ As New OleDbCommand(tableName, SharedConnection)
            Dim reader_ As OleDbDataReader
            Dim dt_ As DataTable
            Dim i_ As Int32
            Dim s_ As String

            ' TableDirect makes the command text a bare table name, so tableName must be the name
            ' of a table, not a SELECT statement.
            cmd_.CommandType = System.Data.CommandType.TableDirect
            ' SchemaOnly returns column metadata without reading rows; GetSchemaTable then yields
            ' one row per table column, with the column name in field 0.
            reader_ = cmd_.ExecuteReader(System.Data.CommandBehavior.SchemaOnly)
            dt_ = reader_.GetSchemaTable()
            For i_ = 0 To dt_.Rows.Count - 1
                columns_.Fields.Add(FormLauncher.BracketName(dt_.Rows(i_)(0).ToString))
                ' Field 5 holds the column's .NET type, whose text starts with "System.".
                ' Remove(0, 7) cuts those seven characters off before lowering, so System.Int32
                ' becomes int32 and System.String becomes string. These lowered names are what
                ' BuildSaveSql and BuildUpdateSql read back from Sorts.
                columns_.Sorts.Add(dt_.Rows(i_)(5).ToString.Remove(0, 7).ToLower)
                columns_.Alignments.Add(FormLauncher.BracketName(dt_.Rows(i_)(0).ToString))
                ' Widths always starts empty here, and BuildSaveSql treats an empty Widths entry
                ' as the case that writes its first empty-value text for a blank numeric field.
                columns_.Widths.Add(String.Empty)

                ' The provider type name from the DataTypeName column becomes the column's Filters
                ' entry, with SmallInt renamed Int16.
                s_ = dt_.Rows(i_)("DataTypeName")
                If s_ = "SmallInt" Then s_ = "Int16"
                columns_.Filters.Add(s_)

            Next

            ' The schema reader must be closed before the same command can open its second reader.
            reader_.Close()

            columns_.Formats = New ArrayList
            ' KeyInfo adds key and base-column details to the schema table, which the Formats
            ' filter below needs.
            reader_ = cmd_.ExecuteReader(System.Data.CommandBehavior.KeyInfo)
            dt_ = reader_.GetSchemaTable()
            Dim b_ As Boolean = False
            For i_ = 0 To dt_.Rows.Count - 1
                ' b_ is updated only when field 14 is not null and is not reset per row, so a row
                ' with a null field 14 inherits the value from the last row that had one. A column
                ' goes into Formats only when field 8 and b_ are both false.
                If dt_.Rows(i_).Item(14) Is System.DBNull.Value = False Then b_ = CBool(dt_.Rows(i_).Item(14))
                If Not dt_.Rows(i_).Item(8) And Not b_ Then
                    columns_.Formats.Add(FormLauncher.BracketName(dt_.Rows(i_)(0).ToString))
                End If
            Next

            ' Cleanup errors are ignored so that a failing Close or Dispose cannot discard the
            ' layout already built.
            Try
                reader_.Close()
                reader_ = Nothing
                cmd_.Dispose()
            Catch ex As Exception
            End Try

            Return columns_

        Catch ex As Exception
            ' Any failure, including a table name that does not exist, yields Nothing; callers
            ' must check for it.
            Return Nothing
        Finally
            SetControlsEnabled(True)
        End Try
    End Function

    ''' <summary>
    ''' Returns the largest value of fieldName as text, querying a table of the same name, so the
    ''' column and the table must share that name. The value is placed between two fixed texts from
    ''' CallerVerifier.GetString2 to finish the statement. The statement is kept in
    ''' DataAccess.ControlTypeName and run by ExecuteScalarString, which shows its own message on
    ''' OLE DB errors and returns an empty string. Anything else thrown here also yields an empty
    ''' string.
    ''' </summary>
    Public Shared Function LookupValue(ByVal fieldName As String, ByVal value As String) As String
        Try
            DataAccess.ControlTypeName = "SELECT Max(" & fieldName & ") FROM " & fieldName & CallerVerifier.GetString2(-1144504552) & value & CallerVerifier.GetString2(-1144101247)
            Return ExecuteScalarString(DataAccess.ControlTypeName)
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Same statement shape as LookupValue, but with Min, so it returns the smallest value of the
    ''' column as text.
    ''' </summary>
    Public Shared Function LookupValueAlt(ByVal fieldName As String, ByVal value As String) As String
        Try
            DataAccess.ControlTypeName = "SELECT Min(" & fieldName & ") FROM " & fieldName & CallerVerifier.GetString2(-1144504552) & value & CallerVerifier.GetString2(-1144101247)
            Return ExecuteScalarString(DataAccess.ControlTypeName)
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Lists table names into DataAccess.ControlTypeName by reading the Tables schema collection
    ''' over a fresh connection to ConnectionString. The four-slot restriction array leaves slots 0
    ''' and 1 as Nothing, which imposes no restriction there, and fixes slots 2 and 3. Names are
    ''' joined with no separator, so the result can only be searched as one string. Failures are
    ''' swallowed.
    ''' </summary>
    Public Shared Sub LoadSchemaNames()
        Try
            Dim dt_ As DataTable = Nothing
            Dim conn_ As New OleDbConnection
            conn_.ConnectionString = DataAccess2.ConnectionString
            Dim list_(3) As String
            list_(2) = "TABLE"
            list_(3) = "Widoki"

            conn_.Open()
            dt_ = conn_.GetSchema("Tables", list_)
            conn_.Close()
            ' Cleared only after the schema read has succeeded, so a failed read leaves the
            ' previous text in place.
            DataAccess.ControlTypeName = String.Empty
            For i_ As Int32 = 0 To dt_.Rows.Count - 1
                ' Item 2 of each Tables schema row is the table name.
                DataAccess.ControlTypeName = DataAccess.ControlTypeName & dt_.Rows(i_).Item(2).ToString()
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs a SELECT into a new DataSet under tableName and returns that table, or Nothing after a
    ''' ten-second alert that shows the SQL. The adapter builds its own connection from
    ''' ConnectionString and opens and closes it during Fill; the EnsureOpen call only readies
    ''' SharedConnection. With DataAccess.IsDirty set, DataAccess.FillDataTable does the work on the
    ''' SqlClient connection.
    ''' </summary>
    Public Shared Function FillDataTable(ByVal sql As String, ByVal tableName As String) As DataTable
        Dim da_ As OleDbDataAdapter = Nothing
        Dim ds_ As DataSet = Nothing

        SetControlsEnabled(False)
        If DataAccess.IsDirty Then Return DataAccess.FillDataTable(sql, tableName, DataAccess.Connection)
        Try
            EnsureOpen(SharedConnection)
            da_ = New OleDbDataAdapter(sql, ConnectionString)
            ds_ = New DataSet
            da_.Fill(ds_, tableName)
            Return ds_.Tables(tableName)
        Catch
            GridHelper.ShowTimedAlert("Błąd SQL: " & sql, 10000)
            Return Nothing
        Finally
            If da_ IsNot Nothing Then da_.Dispose()
            da_ = Nothing
            If ds_ IsNot Nothing Then ds_.Dispose()
            ds_ = Nothing
            SetControlsEnabled(True)
        End Try
    End Function

    ''' <summary>
    ''' Works like FillDataTable, with two differences: the SqlClient branch runs its own adapter
    ''' against DataAccess.ConnectionString after DataAccess.ReopenConnection, and both branches add
    ''' the exception message to the alert. Each branch has its own Try, so its Finally disposes
    ''' only the objects that branch created and re-enables the navigation items.
    ''' </summary>
    Public Shared Function FillDataTableWithFallback(ByVal sql As String, ByVal tableName As String) As DataTable

        Dim oda_ As OleDb.OleDbDataAdapter = Nothing
        Dim ods_ As DataSet = Nothing
        Dim sda_ As SqlClient.SqlDataAdapter = Nothing
        Dim sds_ As DataSet = Nothing

        SetControlsEnabled(False)
        If DataAccess.IsDirty Then
            sda_ = Nothing
            sds_ = Nothing
            Try
                ' Readies the shared SqlClient connection; the SqlDataAdapter itself connects
                ' through DataAccess.ConnectionString.
                DataAccess.ReopenConnection(DataAccess.Connection)
                sda_ = New SqlClient.SqlDataAdapter(sql, DataAccess.ConnectionString)
                sds_ = New DataSet
                sda_.Fill(sds_, tableName)
                Return sds_.Tables(tableName)
            Catch ex As Exception
                GridHelper.ShowTimedAlert("Błąd SQL: " & sql & ex.Message.ToString, 10000)
                Return Nothing
            Finally
                If sda_ IsNot Nothing Then sda_.Dispose()
                sda_ = Nothing
                If sds_ IsNot Nothing Then sds_.Dispose()
                sds_ = Nothing
                SetControlsEnabled(True)
            End Try
        End If

        oda_ = Nothing
        ods_ = Nothing
        Try
            EnsureOpen(SharedConnection)
            oda_ = New OleDb.OleDbDataAdapter(sql, ConnectionString)
            ods_ = New DataSet
            oda_.Fill(ods_, tableName)
            Return ods_.Tables(tableName)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Błąd SQL: " & sql & ex.Message.ToString, 10000)
            Return Nothing
        Finally
            If oda_ IsNot Nothing Then oda_.Dispose()
            oda_ = Nothing
            If ods_ IsNot Nothing Then ods_.Dispose()
            ods_ = Nothing
            SetControlsEnabled(True)
        End Try

    End Function

    ''' <summary>
    ''' Returns an adapter bound to a new, unopened connection, and the caller owns both. Fill opens
    ''' and closes that connection itself when it finds it closed.
    ''' </summary>
    Public Shared Function CreateDataAdapter(ByVal connString As String, ByVal sql As String) As OleDb.OleDbDataAdapter
        Dim conn As New OleDbConnection(connString)
        Dim oda As New OleDbDataAdapter(sql, conn)

        Return oda

    End Function

    ''' <summary>
    ''' Checks that an Access file opens with the ACE 12.0 provider. Returns the working connection
    ''' string, or a fixed Polish error text, so callers tell success from failure by comparing with
    ''' that text. The path is wrapped in double quotes inside Data Source, so spaces in it are
    ''' allowed. The test connection is closed and disposed on both outcomes.
    ''' </summary>
    Public Shared Function TestConnectionString(ByVal databasePath As String) As String
        Dim stringa As String = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=""" & databasePath & """"
        Dim connessione As New OleDbConnection(stringa)
        Try
            connessione.Open()
            Return stringa
        Catch
            Return "Błąd połączenia z bazą danych"
        Finally
            connessione.Close()
            connessione.Dispose()
        End Try
    End Function


#Region "Connection"
    ''' <summary>
    ''' Makes a connection usable: an open one is left alone and a closed one is opened. Any other
    ''' state, such as Broken, Connecting or Executing, is closed and reopened. Passing Nothing
    ''' throws a NullReferenceException.
    ''' </summary>
    Public Shared Sub EnsureOpen(ByVal connection As OleDbConnection)
        With connection
            Select Case .State
                Case ConnectionState.Open
                Case ConnectionState.Closed
                    .Open()
                Case Else
                    .Close()
                    .Open()
            End Select
        End With
    End Sub

#End Region

    ''' <summary>
    ''' Reads one long text value from the first row of sql's result: field 0 must hold the text's
    ''' length in characters and field 1 the text itself. SequentialAccess requires the fields to be
    ''' read in order, which is why the length is read first. With a length of 5, a five-character
    ''' buffer is filled from offset 0 of field 1, and a length of 0 gives an empty string. Any
    ''' failure, including an empty result, returns Nothing.
    ''' </summary>
    Public Shared Function ReadTextColumn(ByVal connString As String, ByVal sql As String, ByVal flag As Boolean) As String
        Dim obs_ As String
        Dim connStr_ As New OleDbConnection(connString)
        Dim cmd_ As New OleDb.OleDbCommand(sql, connStr_)
        Dim reader_ As OleDb.OleDbDataReader
        Dim charbuff_() As Char

        Try
            EnsureOpen(cmd_.Connection)
            ' CloseConnection ties the connection to the reader, so closing the reader also closes
            ' the connection.
            reader_ = cmd_.ExecuteReader(CommandBehavior.SequentialAccess Or
                                         CommandBehavior.CloseConnection)
            reader_.Read()
            Dim read_ As Int32

            read_ = CInt(reader_(0))
            ReDim charbuff_(read_ - 1)

            reader_.GetChars(1, 0, charbuff_, 0, charbuff_.Length)
            reader_.Close()
            obs_ = charbuff_
            Return obs_
        Catch
            Return Nothing
        Finally
            cmd_.Dispose()
            cmd_ = Nothing
            connStr_.Close()
        End Try
    End Function

    ''' <summary>
    ''' Opens a new connection to connString and returns a live reader over sql. Because of
    ''' CloseConnection, closing the reader closes the connection, so callers must close the reader.
    ''' When the command fails, the connection is closed and Nothing is returned.
    ''' </summary>
    Public Shared Function ExecuteReaderOnConnection(ByVal connString As String, ByVal sql As String, ByVal flag As Boolean) As OleDbDataReader

        SetControlsEnabled(False)

        Dim cn_ As New OleDbConnection(connString)
        Dim cmd_ As New OleDbCommand(sql, cn_)
        Dim reader_ As OleDbDataReader
        Try
            EnsureOpen(cmd_.Connection)
            reader_ = cmd_.ExecuteReader(CommandBehavior.CloseConnection)
            Return reader_
        Catch
            cn_.Close()
            Return Nothing
        Finally
            cmd_.Dispose()
            cmd_ = Nothing
            SetControlsEnabled(True)
        End Try
    End Function

    ''' <summary>
    ''' Runs sql either on SharedConnection or on a new connection to the file named by
    ''' ExtraConnectionString, and returns the open reader. CloseConnection means that closing the
    ''' reader also closes the chosen connection, including SharedConnection, which later callers
    ''' reopen through EnsureOpen. Any failure returns Nothing.
    ''' </summary>
    Public Shared Function ExecuteReaderOnSelected(ByVal connString As String, ByVal sql As String, ByVal useShared As Boolean) As OleDbDataReader

        SetControlsEnabled(False)

        Dim conn_ As New OleDbConnection
        If useShared Then
            conn_ = SharedConnection
        Else
            conn_ = OpenConnection(ExtraConnectionString)
        End If
        Dim cmd_ As New OleDbCommand(sql, conn_)
        Dim reader_ As OleDbDataReader
        Try
            EnsureOpen(cmd_.Connection)
            reader_ = cmd_.ExecuteReader(CommandBehavior.CloseConnection)
            Return reader_
        Catch
            Return Nothing
        Finally
            cmd_.Dispose()
            cmd_ = Nothing
            SetControlsEnabled(True)
        End Try
    End Function

#Region "Execute Command"
    Public Shared Function ExecuteScalarInTransaction(ByVal sql As String, ByVal showInfo As Boolean) As Int32

        SetControlsEnabled(False)

        If DataAccess.IsDirty Then Return DataAccess.ExecuteScalarWithCommit(sql, DataAccess.Connection, True)

        Dim oConn_ As New OleDbConnection
        Dim oCmd_ As New OleDbCommand
        Dim oTransact_ As OleDbTransaction

        oConn_ = SharedConnection
        EnsureOpen(oConn_)
        oTransact_ = oConn_.BeginTransaction
        oCmd_.Connection = oConn_
        ' The command must carry the transaction, because OLE DB refuses a command on a connection
        ' with a pending local transaction unless the command is attached to it.
        oCmd_.Transaction = oTransact_
        oCmd_.CommandText = sql

        Try
            ' ExecuteScalar is used only to run the statement; its own result is not kept.
            oCmd_.ExecuteScalar()

            oCmd_.CommandText = "SELECT @@identity"
            Dim iID_ As Int32 = oCmd_.ExecuteScalar

            oTransact_.Commit()

            ' The notice appears only when the caller asked for it and the PokazInformacje setting
            ' equals 1.
            If showInfo And DataAccess.SettingsKey.GetValue("PokazInformacje", False) = 1 Then
                GridHelper.ShowWarningNotice(String.Empty)
            End If
            Return iID_

        Catch oE_ As OleDbException
            oTransact_.Rollback()

            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nie można zaktualizować danych.") & vbCrLf & vbCrLf & oE_.Message.ToString &
                                           vbCrLf & "Nie dokonano żadnych zmian.", TranslationModule.Translate("Wystąpił błąd"), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            oTransact_.Dispose()
            oTransact_ = Nothing
            SetControlsEnabled(True)
        End Try

    End Function

    ''' <summary>
    ''' Runs one statement in a transaction on SharedConnection and returns the number of rows
    ''' affected. An OleDbException rolls back, shows an error box and returns 0; other exceptions
    ''' pass to the caller after the transaction is disposed. Whether the notice appears depends
    ''' only on the PokazInformacje setting equalling 1.
    ''' </summary>
    Public Shared Function ExecuteNonQueryTransacted(ByVal sql As String) As Integer
        SetControlsEnabled(False)

        If DataAccess.IsDirty Then Return DataAccess.ExecuteNonQueryWithCommit(sql, DataAccess.Connection)

        Dim cn_ As New OleDbConnection()
        Dim cm_ As New OleDbCommand()
        Dim t_ As OleDbTransaction
        Dim i_ As Int32 = 0

        cn_ = SharedConnection
        EnsureOpen(cn_)
        t_ = cn_.BeginTransaction
        cm_.Connection = cn_
        cm_.Transaction = t_
        cm_.CommandText = sql

        Try
            i_ = cm_.ExecuteNonQuery()
            t_.Commit()

            If DataAccess.SettingsKey.GetValue("PokazInformacje", False) = 1 Then
                GridHelper.ShowWarningNotice(String.Empty)
            End If

            Return i_

        Catch oe_ As OleDbException
            t_.Rollback()
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nie można zaktualizować danych.") & vbCrLf & vbCrLf & oe_.Message.ToString &
                                           vbCrLf & "Nie dokonano żadnych zmian.", TranslationModule.Translate("Nie można zaktualizować kartoteki."), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            t_.Dispose()
            t_ = Nothing
            SetControlsEnabled(True)
        End Try

    End Function

    ''' <summary>
    ''' Same flow as ExecuteNonQueryTransacted, but with a ReadCommitted transaction, and the
    ''' affected count is returned after the Try, so a rolled-back run returns the 0 set at the
    ''' start. The DataAccess branch uses ExecuteNonQueryReturningRows instead.
    ''' </summary>
    Public Shared Function ExecuteNonQueryIsolated(ByVal sql As String) As Integer
        SetControlsEnabled(False)

        If DataAccess.IsDirty Then Return DataAccess.ExecuteNonQueryReturningRows(sql, DataAccess.Connection)

        Dim cn_ As New OleDbConnection()
        Dim cm_ As New OleDbCommand()
        Dim t_ As OleDbTransaction
        Dim i_ As Int32 = 0

        cn_ = SharedConnection
        'ensure that the connection is open
        EnsureOpen(cn_)
        'start the transaction
        t_ = cn_.BeginTransaction(IsolationLevel.ReadCommitted)
        'add the connection to the command
        'add the transaction to the command
        cm_.Connection = cn_
        cm_.Transaction = t_
        cm_.CommandText = sql
        Try
            i_ = cm_.ExecuteNonQuery()
            t_.Commit()
            ' This tests the setting's truth value rather than comparing it with 1, so any
            ' non-zero value shows the notice.
            If DataAccess.SettingsKey.GetValue("PokazInformacje", False) Then
                GridHelper.ShowWarningNotice(String.Empty)
            End If
        Catch oe_ As OleDbException
            t_.Rollback()
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Nie można zaktualizować danych.") & oe_.Message.ToString,
                                           TranslationModule.Translate("Nie można zaktualizować kartoteki."), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            t_.Dispose()
            t_ = Nothing
            SetControlsEnabled(True)
        End Try
        Return i_

    End Function
#End Region

#Region "GetSchema"
    ''' <summary>
    ''' Returns the schema table of the table named by tableName over a fresh connection, using
    ''' TableDirect and SchemaOnly so that no rows are read. Both the reader and the connection are
    ''' closed before returning, and any failure returns Nothing.
    ''' </summary>
    Public Shared Function ReadSchemaTable(ByVal connString As String, ByVal tableName As String) As DataTable

        Try
            Dim oConn_ As New OleDbConnection(connString)
            Dim oComm_ As New OleDbCommand(tableName, oConn_)
            Dim reader_ As OleDbDataReader
            Dim dt As DataTable
            oComm_.CommandType = CommandType.TableDirect
            oConn_.Open()
            reader_ = oComm_.ExecuteReader(CommandBehavior.SchemaOnly)
            dt = reader_.GetSchemaTable()
            reader_.Close()
            oConn_.Close()
            Return dt
        Catch
            Return Nothing
        End Try

    End Function
#End Region

    ''' <summary>
    ''' Replaces every apostrophe (character 39) with a hash sign (character 35), so O'Neil becomes
    ''' O#Neil. A Nothing text yields an empty string.
    ''' </summary>
    Public Shared Function EscapeQuote(ByVal text As String) As String
        Try
            Return text.Replace(Chr(39), Chr(35))
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Opens an Access file with the ACE 12.0 provider, quoting the path inside Data Source.
    ''' Returns the open connection, which the caller must close, or Nothing when the file cannot be
    ''' opened. Callers that do not check for Nothing fail later, on their command.
    ''' </summary>
    Public Shared Function OpenConnection(ByVal databasePath As String) As OleDbConnection
        Dim stringa As String = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=""" & databasePath & """"
        Dim conn_ As New OleDbConnection(stringa)
        Try
            conn_.Open()
            Return conn_
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Like OpenConnection, but after the path the connection string ends with a fixed text from
    ''' CallerVerifier.GetString2 instead of a closing quote. Returns the open connection or
    ''' Nothing.
    ''' </summary>
    Public Shared Function OpenConnectionWithDatabase(ByVal databasePath As String, ByVal password As String) As OleDbConnection

        Dim stringa As String = "Provider=Microsoft.ACE.OLEDB.12.0; Data Source=""" & databasePath & CallerVerifier.GetString2(-1144519708)
        Dim conn_ As New OleDbConnection(stringa)

        Try
            conn_.Open()
            Return conn_
        Catch
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Returns the first column of the first row as text. When there is no row or the value is null
    ''' the result is an empty string, since Convert.ToString gives an empty string for both Nothing
    ''' and DBNull. Runs on SharedConnection and leaves it closed. An OleDbException closes any wait
    ''' form and shows the message, then the empty default is returned; other exceptions pass to the
    ''' caller. With DataAccess.IsDirty set, DataAccess.QueryStringOnConnection answers instead.
    ''' </summary>
    Public Shared Function ExecuteScalarString(ByVal sql As String) As String

        If DataAccess.IsDirty Then Return DataAccess.QueryStringOnConnection(sql, DataAccess.Connection)

        Dim cmd_ As New OleDbCommand(sql, SharedConnection)
        ' Assigning the function name sets the value returned when the Try ends without a Return,
        ' including after the Catch.
        ExecuteScalarString = String.Empty
        Try
            EnsureOpen(cmd_.Connection)
            ExecuteScalarString = Convert.ToString(cmd_.ExecuteScalar())
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(String.Format("Błąd: {0}", ex_.Message))
        Finally
            ' Closes SharedConnection even when ExecuteScalar failed, so the next caller starts
            ' from Closed.
            If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
            cmd_.Dispose()
        End Try

    End Function


    ''' <summary>
    ''' Returns the first value of the first row through a reader rather than ExecuteScalar. A null
    ''' value or an empty result gives an empty string, and CStr turns numbers or dates into text
    ''' using the current culture. Errors are handled as in ExecuteScalarString.
    ''' </summary>
    Public Shared Function ExecuteFirstValue(ByVal sql As String) As String

        If DataAccess.IsDirty Then Return DataAccess.QueryStringOnConnection(sql, DataAccess.Connection)

        Dim cmd_ As New OleDbCommand(sql, SharedConnection)
        Dim dr_ As OleDbDataReader
        ExecuteFirstValue = String.Empty
        Try
            EnsureOpen(cmd_.Connection)
            dr_ = cmd_.ExecuteReader
            ' HasRows guards the single Read, so an empty result keeps the empty default.
            If dr_ IsNot Nothing AndAlso dr_.HasRows = True Then
                dr_.Read()
                ExecuteFirstValue = If(IsDBNull(dr_.Item(0)), String.Empty, CStr(dr_.Item(0)))
                dr_.Close()
            End If
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(String.Format("Błąd: {0}", ex_.Message))
        Finally
            If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
            cmd_.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Returns the scalar result as a Single, treating Nothing (no row), DBNull and empty text as
    ''' 0. Text that cannot be converted makes Convert.ToSingle throw. That is not an
    ''' OleDbException, so it reaches the caller after the Finally closes the connection.
    ''' </summary>
    Public Shared Function ExecuteScalarFloat(ByVal sql As String) As Single
        If DataAccess.IsDirty Then Return DataAccess.QueryFloatOnConnection(sql, DataAccess.Connection)
        Dim cmd_ As New OleDbCommand(sql, SharedConnection)
        ExecuteScalarFloat = 0
        Try
            EnsureOpen(cmd_.Connection)
            Dim result_ As Object = cmd_.ExecuteScalar()
            If result_ Is Nothing Then
                ExecuteScalarFloat = 0
            Else
                ' Or evaluates both sides; DBNull.Value.ToString gives an empty string, so the
                ' second test does not throw for a null.
                If result_ Is DBNull.Value Or result_.ToString.Length = 0 Then
                    ExecuteScalarFloat = 0
                Else
                    ExecuteScalarFloat = Convert.ToSingle(result_)
                End If
            End If
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(String.Format("Błąd: {0}", ex_.Message))
            Return 0
        Finally
            If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
            cmd_.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Decimal version of ExecuteScalarFloat with the same zero rule. Its Finally wraps the close
    ''' and dispose in a Try, so a cleanup error cannot replace the result.
    ''' </summary>
    Public Shared Function ExecuteScalarDecimal(ByVal sql As String) As Decimal

        If DataAccess.IsDirty Then Return DataAccess.QueryDecimalOnConnection(sql, DataAccess.Connection)

        Dim cmd_ As New OleDbCommand(sql, SharedConnection)
        ExecuteScalarDecimal = 0
        Try
            EnsureOpen(cmd_.Connection)
            Dim result_ As Object = cmd_.ExecuteScalar()
            If result_ Is Nothing Then
                ExecuteScalarDecimal = 0
            Else
                If result_ Is DBNull.Value Or result_.ToString.Length = 0 Then
                    ExecuteScalarDecimal = 0
                Else
                    ExecuteScalarDecimal = Convert.ToDecimal(result_)
                End If
            End If
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(String.Format("Błąd: {0}", ex_.Message))
            Return 0
        Finally
            Try
                If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
                cmd_.Dispose()
            Catch
            End Try
        End Try
    End Function

    ''' <summary>
    ''' Decimal scalar read that ignores both DataAccess.IsDirty and SharedConnection. It builds a
    ''' new connection from ConnectionString for this one call and closes it afterwards. Nothing,
    ''' DBNull and empty text return 0.
    ''' </summary>
    Public Shared Function ExecuteScalarDecimalDefault(ByVal sql As String) As Decimal
        Dim conn_ As New OleDbConnection(ConnectionString)
        Dim cmd_ As New OleDbCommand(sql, conn_)
        ExecuteScalarDecimalDefault = 0
        Try
            EnsureOpen(cmd_.Connection)
            Dim result_ As Object = cmd_.ExecuteScalar()
            If result_ Is Nothing Then
                ExecuteScalarDecimalDefault = 0
            Else
                If result_ Is DBNull.Value Or result_.ToString.Length = 0 Then
                    ExecuteScalarDecimalDefault = 0
                Else
                    ExecuteScalarDecimalDefault = Convert.ToDecimal(result_)
                End If
            End If
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(String.Format("Błąd: {0}", ex_.Message))
            Return 0
        Finally
            Try
                If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
                cmd_.Dispose()
            Catch
            End Try
        End Try
    End Function

    ''' <summary>
    ''' Returns the scalar result as a Byte with the same zero rule. Convert.ToByte accepts only 0
    ''' to 255, so a value of 300 throws an OverflowException, which is not caught here. With
    ''' DataAccess.IsDirty set, DataAccess.ExecuteScalarToByte runs with 30 as its last argument.
    ''' </summary>
    Public Shared Function ExecuteScalarByte(ByVal sql As String) As Byte
        If DataAccess.IsDirty Then Return DataAccess.ExecuteScalarToByte(sql, DataAccess.Connection, 30)
        Dim cmd_ As New OleDbCommand(sql, SharedConnection)
        Try
            ExecuteScalarByte = 0
            EnsureOpen(cmd_.Connection)
            Dim result_ As Object = cmd_.ExecuteScalar()
            If result_ Is Nothing Then
                ExecuteScalarByte = 0
            Else
                If result_ Is DBNull.Value Or result_.ToString.Length = 0 Then
                    ExecuteScalarByte = 0
                Else
                    ExecuteScalarByte = Convert.ToByte(result_)
                End If
            End If
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(String.Format("Błąd: {0}", ex_.Message))
            Return 0
        Finally
            If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
            cmd_.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns the scalar result as a Boolean; Nothing, DBNull and empty text give False.
    ''' Convert.ToBoolean turns a number into True when it is non-zero and accepts the texts True
    ''' and False. Any other text throws.
    ''' </summary>
    Public Shared Function ExecuteScalarBool(ByVal sql As String) As Boolean
        If DataAccess.IsDirty Then Return DataAccess.ExecuteScalarToBool(sql, DataAccess.Connection)
        Dim cmd_ As New OleDbCommand(sql, SharedConnection)
        Try
            ExecuteScalarBool = False
            EnsureOpen(cmd_.Connection)
            Dim result_ As Object = cmd_.ExecuteScalar()
            If result_ Is Nothing Then
                ExecuteScalarBool = False
            Else
                If result_ Is DBNull.Value Or result_.ToString.Length = 0 Then
                    ExecuteScalarBool = False
                Else
                    ExecuteScalarBool = Convert.ToBoolean(result_)
                End If
            End If
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(String.Format("Błąd: {0}", ex_.Message))
            Return False
        Finally
            If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
            cmd_.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Int32 version with the same zero rule. A value outside the Int32 range throws an
    ''' OverflowException that reaches the caller.
    ''' </summary>
    Public Shared Function ExecuteScalarInt(ByVal sql As String) As Int32
        If DataAccess.IsDirty Then Return DataAccess.QueryIntOnConnection(sql, DataAccess.Connection, 30)
        Dim cmd_ As New OleDbCommand(sql, SharedConnection)
        Try
            ExecuteScalarInt = 0
            EnsureOpen(cmd_.Connection)
            Dim result_ As Object = cmd_.ExecuteScalar()
            If result_ Is Nothing Then
                ExecuteScalarInt = 0
            Else
                If result_ Is DBNull.Value Or result_.ToString.Length = 0 Then
                    ExecuteScalarInt = 0
                Else
                    ExecuteScalarInt = Convert.ToInt32(result_)
                End If
            End If
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(String.Format("Błąd: {0}", ex_.Message))
            Return 0
        Finally
            If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
            cmd_.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Int64 version with the same zero rule; the DataAccess branch passes 30 as its last argument.
    ''' </summary>
    Public Shared Function ExecuteScalarLong(ByVal sql As String) As Int64
        If DataAccess.IsDirty Then Return DataAccess.QueryLongOnConnection(sql, DataAccess.Connection, 30)
        Dim cmd_ As New OleDbCommand(sql, SharedConnection)
        Try
            ExecuteScalarLong = 0
            EnsureOpen(cmd_.Connection)
            Dim result_ As Object = cmd_.ExecuteScalar()
            If result_ Is Nothing Then
                ExecuteScalarLong = 0
            Else
                If result_ Is DBNull.Value Or result_.ToString.Length = 0 Then
                    ExecuteScalarLong = 0
                Else
                    ExecuteScalarLong = Convert.ToInt64(result_)
                End If
            End If
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(String.Format("Błąd: {0}", ex_.Message))
            Return 0
        Finally
            If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
            cmd_.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns the scalar result boxed as an Int32, or DBNull.Value when there is no row, the value
    ''' is null or its text is empty, so callers can write the result straight into a nullable
    ''' column. The early Return statements skip the explicit Close, but the Finally still closes
    ''' SharedConnection. With DataAccess.IsDirty set, ExecuteSqlScalarNullable handles the
    ''' SqlClient connection.
    ''' </summary>
    Public Shared Function ExecuteScalarNullable(ByVal sql As String) As Object
        If DataAccess.IsDirty Then Return ExecuteSqlScalarNullable(sql, DataAccess.Connection)
        Dim cmd_ As New OleDbCommand(sql, SharedConnection)
        Try
            ExecuteScalarNullable = 0
            EnsureOpen(cmd_.Connection)
            Dim result_ As Object = cmd_.ExecuteScalar()
            If result_ Is Nothing Then
                Return DBNull.Value
            Else
                If result_ Is DBNull.Value Or result_.ToString.Length = 0 Then
                    Return DBNull.Value
                Else
                    ExecuteScalarNullable = Convert.ToInt32(result_)
                End If
            End If
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(String.Format("Błąd: {0}", ex_.Message))
            Return DBNull.Value
        Finally
            If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
            cmd_.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' SqlClient counterpart of ExecuteScalarNullable, used with the DataAccess connection.
    ''' DataAccess.ReopenConnection readies that connection, and the result follows the same DBNull
    ''' and Int32 rules. The Catch names OleDbException, so a SqlException from this command passes
    ''' to the caller once the Finally has closed the connection.
    ''' </summary>
    Public Shared Function ExecuteSqlScalarNullable(ByVal sql As String, ByVal connection As SqlClient.SqlConnection) As Object
        Dim cmd_ As New SqlClient.SqlCommand(sql, connection)
        Try
            ExecuteSqlScalarNullable = 0
            DataAccess.ReopenConnection(cmd_.Connection)
            Dim result_ As Object = cmd_.ExecuteScalar()
            If result_ Is Nothing Then
                Return DBNull.Value
            Else
                If result_ Is DBNull.Value Or result_.ToString.Length = 0 Then
                    Return DBNull.Value
                Else
                    ExecuteSqlScalarNullable = Convert.ToInt32(result_)
                End If
            End If
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(String.Format("Błąd: {0}", ex_.Message))
            Return DBNull.Value
        Finally
            If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
            cmd_.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Int16 version with the same zero rule; values outside -32768 to 32767 throw. The DataAccess
    ''' branch result is narrowed with CShort.
    ''' </summary>
    Public Shared Function ExecuteScalarShort(ByVal sql As String) As Int16
        If DataAccess.IsDirty Then Return CShort(DataAccess.ExecuteScalarToInt16(sql, DataAccess.Connection, 30))
        Dim cmd_ As New OleDbCommand(sql, SharedConnection)
        Try
            ExecuteScalarShort = 0
            EnsureOpen(cmd_.Connection)
            Dim result_ As Object = cmd_.ExecuteScalar()
            If result_ Is Nothing Then
                ExecuteScalarShort = 0
            Else
                If result_ Is DBNull.Value Or result_.ToString.Length = 0 Then
                    ExecuteScalarShort = 0
                Else
                    ExecuteScalarShort = Convert.ToInt16(result_)
                End If
            End If
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(String.Format("Błąd: {0}", ex_.Message))
            Return 0
        Finally
            If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
            cmd_.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns the raw scalar object: Nothing when no row comes back, DBNull.Value for a null
    ''' value, and the provider's value otherwise. After an OleDbException the DBNull.Value default
    ''' is returned.
    ''' </summary>
    Public Shared Function ExecuteScalarObject(ByVal sql As String) As Object
        If DataAccess.IsDirty Then Return DataAccess.ExecuteScalarObject(sql, DataAccess.Connection)
        Dim cmd_ As New OleDbCommand(sql, SharedConnection)
        ExecuteScalarObject = DBNull.Value
        Try
            EnsureOpen(cmd_.Connection)
            ExecuteScalarObject = cmd_.ExecuteScalar()
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(String.Format("Błąd: {0}", ex_.Message))
        Finally
            If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
            cmd_.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Reads one setting from the Konfiguracja table. The statement selects fieldName from every
    ''' row, and ExecuteScalar keeps only the first row's value. A null value gives 0, and so does
    ''' an empty table, because IsDBNull(Nothing) is False and Convert.ToSingle(Nothing) returns 0.
    ''' The -1 start value is never returned. An OleDbException, such as an unknown field name,
    ''' returns 0 without any message.
    ''' </summary>
    Public Shared Function GetFloatByLookup(ByVal fieldName As String) As Single

        If DataAccess.IsDirty Then Return DataAccess.ExecuteScalarToSingleOrDefault(fieldName, DataAccess.Connection)

        Dim sql_ As String = "SELECT " & fieldName & " FROM Konfiguracja"
        Dim cmd_ As New OleDbCommand(sql_, SharedConnection)
        Dim f_ As Single = -1
        Dim o_ As Object

        Try
            ' Opens the connection only when it is Closed; unlike EnsureOpen, a Broken connection
            ' is left as it is.
            If cmd_.Connection.State = ConnectionState.Closed Then cmd_.Connection.Open()
            o_ = cmd_.ExecuteScalar
            If IsDBNull(o_) Then f_ = 0 Else f_ = Convert.ToSingle(o_)
            cmd_.Connection.Close()
            Return f_
        Catch ex_ As OleDb.OleDbException
            Return 0
        Finally
            If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Integer version of GetFloatByLookup, with the same results of 0 for a null value or an empty
    ''' table.
    ''' </summary>
    Public Shared Function GetIntByLookup(ByVal fieldName As String) As Integer
        If DataAccess.IsDirty Then Return DataAccess.ExecuteScalarToInt32(fieldName, DataAccess.Connection)
        Dim sql_ As String = "SELECT " & fieldName & " FROM Konfiguracja"
        Dim cmd_ As New OleDbCommand(sql_, SharedConnection)
        Dim i_ As Integer = -1
        Dim o_ As Object
        Try
            If cmd_.Connection.State = ConnectionState.Closed Then cmd_.Connection.Open()
            o_ = cmd_.ExecuteScalar
            If IsDBNull(o_) Then i_ = 0 Else i_ = Convert.ToInt32(o_)
            cmd_.Connection.Close()
            Return i_
        Catch ex_ As OleDb.OleDbException
            Return 0
        Finally
            If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
        End Try
    End Function


    ''' <summary>
    ''' Boolean setting read. b_ is an Integer, so a True value is stored as -1 and a False one as
    ''' 0, and the Return turns them back into True and False. A null value and an empty table give
    ''' False.
    ''' </summary>
    Public Shared Function GetBoolByLookup(ByVal fieldName As String) As Boolean
        If DataAccess.IsDirty Then Return CBool(DataAccess.CheckExistsInTable(fieldName, DataAccess.Connection))
        Dim sql_ As String = "SELECT " & fieldName & " FROM Konfiguracja"
        Dim cmd_ As New OleDbCommand(sql_, SharedConnection)
        Dim b_ As Integer = -1
        Dim o_ As Object
        Try
            If cmd_.Connection.State = ConnectionState.Closed Then cmd_.Connection.Open()
            o_ = cmd_.ExecuteScalar
            If IsDBNull(o_) Then b_ = 0 Else b_ = Convert.ToBoolean(o_)
            cmd_.Connection.Close()
            Return b_
        Catch ex_ As OleDb.OleDbException
            Return False
        Finally
            If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Byte setting read. This one uses TOP 1 to take the first row explicitly. A value above 255
    ''' throws an OverflowException, which the OleDbException handler does not catch.
    ''' </summary>
    Public Shared Function GetByteByLookup(ByVal fieldName As String) As Byte
        If DataAccess.IsDirty Then Return CByte(DataAccess.ExecuteScalarToSingle(fieldName, DataAccess.Connection))
        Dim sql_ As String = "SELECT TOP 1 " & fieldName & " FROM Konfiguracja"
        Dim cmd_ As New OleDbCommand(sql_, SharedConnection)
        Dim i_ As Integer = -1
        Dim o_ As Object
        Try
            If cmd_.Connection.State = ConnectionState.Closed Then cmd_.Connection.Open()
            o_ = cmd_.ExecuteScalar
            If IsDBNull(o_) Then i_ = 0 Else i_ = Convert.ToByte(o_)
            cmd_.Connection.Close()
            Return CByte(i_)
        Catch ex_ As OleDb.OleDbException
            Return 0
        Finally
            If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Text setting read; a null value or an empty table gives an empty string.
    ''' </summary>
    Public Shared Function GetStringByLookup(ByVal fieldName As String) As String
        If DataAccess.IsDirty Then Return DataAccess.ExecuteScalarToString(fieldName, DataAccess.Connection)
        Dim sql_ As String = "SELECT " & fieldName & " FROM Konfiguracja"
        Dim cmd_ As New OleDbCommand(sql_, SharedConnection)
        Dim s_ As String = String.Empty
        Dim o_ As Object
        Try
            If cmd_.Connection.State = ConnectionState.Closed Then cmd_.Connection.Open()
            o_ = cmd_.ExecuteScalar
            If IsDBNull(o_) Then s_ = String.Empty Else s_ = Convert.ToString(o_)
            cmd_.Connection.Close()
            Return s_
        Catch ex_ As OleDb.OleDbException
            Return String.Empty
        Finally
            If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same read as GetStringByLookup, but it always uses SharedConnection, whatever
    ''' DataAccess.IsDirty says.
    ''' </summary>
    Public Shared Function GetStringByQuery(ByVal fieldName As String) As String
        Dim sql_ As String = "SELECT " & fieldName & " FROM Konfiguracja"
        Dim cmd_ As New OleDbCommand(sql_, SharedConnection)
        Dim s_ As String = String.Empty
        Dim o_ As Object
        Try
            If cmd_.Connection.State = ConnectionState.Closed Then cmd_.Connection.Open()
            o_ = cmd_.ExecuteScalar
            If IsDBNull(o_) Then s_ = String.Empty Else s_ = Convert.ToString(o_)
            cmd_.Connection.Close()
            Return s_
        Catch ex_ As OleDb.OleDbException
            Return String.Empty
        Finally
            If cmd_.Connection.State <> System.Data.ConnectionState.Closed Then cmd_.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Runs one statement in a transaction on SharedConnection with its own timeout while a wait
    ''' form is shown. The affected row count comes back through the ByRef affected argument; the
    ''' Int32 result itself is left at its default of 0. Any failure rolls back without a message
    ''' and leaves affected unchanged. With DataAccess.IsDirty set,
    ''' DataAccess.ExecuteNonQueryTransactionAt runs instead, against DataAccess.ConnectionString.
    ''' </summary>
    Public Shared Function ExecuteNonQueryWithProgress(ByVal sql As String, ByVal target As String, ByRef affected As Integer, ByVal timeout As Integer) As Int32
        SetControlsEnabled(False)
        SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
        If DataAccess.IsDirty Then
            DataAccess.ExecuteNonQueryTransactionAt(sql, DataAccess.ConnectionString, affected, timeout)
        Else
            Dim conn_ As New OleDbConnection
            Dim cmd_ As New OleDbCommand
            Dim transakt_ As OleDbTransaction
            conn_ = SharedConnection
            EnsureOpen(conn_)
            transakt_ = conn_.BeginTransaction
            cmd_.Connection = conn_
            cmd_.Transaction = transakt_
            cmd_.CommandText = sql
            Try
                ' CommandTimeout is in seconds, and 0 makes the command wait without limit.
                cmd_.CommandTimeout = timeout
                affected = cmd_.ExecuteNonQuery
                transakt_.Commit()
            Catch ex_ As OleDbException
                transakt_.Rollback()
            Catch ex As Exception
                transakt_.Rollback()
            Finally
                SplashScreenManager.CloseForm(False)
                transakt_.Dispose()
                SetControlsEnabled(True)
            End Try
        End If
    End Function

    ''' <summary>
    ''' Same transactional run as ExecuteNonQueryWithProgress, but always on SharedConnection,
    ''' whatever DataAccess.IsDirty says.
    ''' </summary>
    Public Shared Function ExecuteNonQueryWithProgressAlt(ByVal sql As String, ByVal target As String, ByRef affected As Integer, ByVal timeout As Integer) As Int32
        SetControlsEnabled(False)
        SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
        Dim conn_ As New OleDbConnection
        Dim cmd_ As New OleDbCommand
        Dim transakt_ As OleDbTransaction
        conn_ = SharedConnection
        EnsureOpen(conn_)
        transakt_ = conn_.BeginTransaction
        cmd_.Connection = conn_
        cmd_.Transaction = transakt_
        cmd_.CommandText = sql
        Try
            cmd_.CommandTimeout = timeout
            affected = cmd_.ExecuteNonQuery
            transakt_.Commit()
        Catch ex_ As OleDbException
            transakt_.Rollback()
        Catch ex As Exception
            transakt_.Rollback()
        Finally
            SplashScreenManager.CloseForm(False)
            transakt_.Dispose()
            SetControlsEnabled(True)
        End Try
    End Function

    ''' <summary>
    ''' Runs one statement in a transaction on SharedConnection and returns the affected row count,
    ''' or 0 after a rollback. showWait shows a wait form during the run. showMessage and asNotice
    ''' choose how the outcome is reported. On success, asNotice gives a short notice and otherwise
    ''' a message box appears. On failure, showMessage gives an error box and asNotice a ten-second
    ''' alert, so both can appear. The wait form is closed before any message box so the box comes
    ''' to the front.
    ''' </summary>
    Public Shared Function ExecuteWithStatus(ByVal sql As String, ByVal timeout As Int32, ByVal showMessage As Boolean, ByVal asNotice As Boolean, ByVal showWait As Boolean) As Int32
        SetControlsEnabled(False)
        Dim returnvalue_ As Integer = 0
        If DataAccess.IsDirty Then
            ' The DataAccess branch takes the same timeout and reporting flags but shows no wait
            ' form here.
            returnvalue_ = DataAccess.ExecuteNonQueryReport(sql, DataAccess.Connection, timeout, showMessage, asNotice)
            Return returnvalue_
        End If
        If showWait Then SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
        Dim conn_ As New OleDbConnection
        Dim cmd_ As New OleDbCommand
        Dim transakt_ As OleDbTransaction
        conn_ = SharedConnection
        EnsureOpen(conn_)
        transakt_ = conn_.BeginTransaction
        cmd_.Connection = conn_
        cmd_.Transaction = transakt_
        cmd_.CommandTimeout = timeout

        Try
            cmd_.CommandText = sql
            returnvalue_ = cmd_.ExecuteNonQuery
            transakt_.Commit()
            If showWait Then SplashScreenManager.CloseForm(False)
            If showMessage Then
                If asNotice Then
                    GridHelper.ShowWarningNotice(String.Format(TranslationModule.Translate("Wykonano {0} instrukcji"), returnvalue_))
                Else
                    If showWait Then SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate("Wykonano {0} instrukcji"), returnvalue_), TranslationModule.Translate("Informacja"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex_ As OleDbException
            transakt_.Rollback()
            If showWait Then SplashScreenManager.CloseForm(False)
            If showMessage Then XtraMessageBox.Show("Nie można zaktualizować danych." & vbCrLf & vbCrLf & ex_.Message.ToString, TranslationModule.Translate("Nie można zaktualizować kartoteki."), MessageBoxButtons.OK, MessageBoxIcon.Error)
            If asNotice Then GridHelper.ShowTimedAlert("Nie można zaktualizować danych. Nie dokonano żadnych zmian." & " Treśc przechwyconego komunikatu: " & ex_.Message.ToString, 10000)
        Catch ex As Exception
            transakt_.Rollback()
            If showWait Then SplashScreenManager.CloseForm(False)
            If showMessage Then XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Nie można zaktualizować kartoteki."), MessageBoxButtons.OK, MessageBoxIcon.Error)
            If asNotice Then GridHelper.ShowTimedAlert("Nie można zaktualizować danych. Nie dokonano żadnych zmian." & " Treśc przechwyconego komunikatu: " & ex.Message.ToString, 10000)
        Finally
            If showWait Then SplashScreenManager.CloseForm(False)
            transakt_.Dispose()
            SetControlsEnabled(True)
        End Try
        Return returnvalue_
    End Function

    Public Shared Function ExecuteScalarIntWithMessage(ByVal sql As String, ByRef newId As Integer, ByVal showMessage As Boolean, ByVal asNotice As Boolean) As Integer
        SetControlsEnabled(False)
        SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
        Dim conn_ As New OleDbConnection
        Dim cmd_ As New OleDbCommand
        Dim t_ As OleDbTransaction
        conn_ = SharedConnection
        EnsureOpen(conn_)
        t_ = conn_.BeginTransaction
        cmd_.Connection = conn_
        cmd_.Transaction = t_
        cmd_.CommandText = sql
        Try
            cmd_.ExecuteNonQuery()
            cmd_.CommandText = "SELECT @@identity"
            newId = cmd_.ExecuteScalar
            t_.Commit()
            SplashScreenManager.CloseForm(False)
            If showMessage Then
                If asNotice Then
                    GridHelper.ShowWarningNotice(String.Format(TranslationModule.Translate("Wykonano {0} instrukcji"), 1))
                Else
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(String.Format(TranslationModule.Translate("Wykonano {0} instrukcji"), 1), TranslationModule.Translate("Informacja"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex_ As OleDbException
            t_.Rollback()
            If showMessage Then XtraMessageBox.Show(ex_.Message.ToString, TranslationModule.Translate("Nie można zaktualizować kartoteki."), MessageBoxButtons.OK, MessageBoxIcon.Error)
            If asNotice Then GridHelper.ShowTimedAlert("Nie można zaktualizować danych. Nie dokonano żadnych zmian." & " Treśc przechwyconego komunikatu: " & ex_.Message.ToString, 10000)
        Finally
            conn_.Close()
            SplashScreenManager.CloseForm(False)
            SetControlsEnabled(True)
        End Try
    End Function

    ''' <summary>
    ''' Loads one record into values by position. selectSql gets WHERE keyField = keyValue appended,
    ''' is stored in DataAccess.ControlTypeName and is run; for each row, field i is written to
    ''' values(i), so values.Count must not exceed the number of selected fields. With several rows
    ''' the last one wins. With no rows, every entry receives a fixed marker text from
    ''' CallerVerifier.GetString2, the same marker BuildUpdateSql treats as a field that must be
    ''' written. Errors appear as ten-second alerts.
    ''' </summary>
    Public Shared Sub FillControlsFromReader(ByRef values As List(Of String), ByVal selectSql As String, ByVal keyField As String, ByVal keyValue As Integer, ByVal nullText As String, ByVal dateLength As Short, ByVal controls As List(Of Control))
        Try
            If DataAccess.IsDirty Then
                Try
                    ' In the SqlClient branch only, a key containing _RODZAJ_KONTRAHENTA_ but not
                    ' KONTR_ is wrapped, so X_RODZAJ_KONTRAHENTA_Y becomes
                    ' KONTR_X_RODZAJ_KONTRAHENTA_Y_KONTRAHENCI. GetTableMetadata strips the same
                    ' prefix and suffix from table names.
                    If keyField.Contains("_RODZAJ_KONTRAHENTA_") And keyField.Contains("KONTR_") = False Then
                        keyField = "KONTR_" & keyField & "_KONTRAHENCI"
                    End If
                    DataAccess.ControlTypeName = selectSql & " WHERE " & keyField & " = " & keyValue & ""
                    Dim sdr_ As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                    Dim i_ As Int32
                    If sdr_.HasRows = True Then
                        While sdr_.Read()
                            For i_ = 0 To values.Count - 1
                                ' A null becomes nullText. A value whose text IsDate accepts and
                                ' that is at least 10 characters long is cut to dateLength
                                ' characters when controls is Nothing or controls(i) has the type
                                ' name Date, so a 19-character date-time with dateLength 10 keeps
                                ' its first 10 characters. Every other value is kept as text,
                                ' unless it equals a fixed text, which is replaced by an empty
                                ' string.
                                If sdr_(i_) Is DBNull.Value Then
                                    values(i_) = nullText
                                ElseIf IsDate(sdr_(i_).ToString) And sdr_(i_).ToString.Length >= 10 Then
                                    If controls Is Nothing Then
                                        values(i_) = sdr_(i_).ToString.Substring(0, dateLength)
                                    Else
                                        If controls(i_) IsNot Nothing Then
                                            If controls(i_).GetType.Name = "Date" Then
                                                values(i_) = sdr_(i_).ToString.Substring(0, dateLength)
                                            Else
                                                values(i_) = IIf(sdr_(i_).ToString = CallerVerifier.GetString2(-1144519918), String.Empty, sdr_(i_).ToString)
                                            End If
                                        Else
                                            values(i_) = IIf(sdr_(i_).ToString = CallerVerifier.GetString2(-1144519918), String.Empty, sdr_(i_).ToString)
                                        End If
                                    End If
                                Else
                                    values(i_) = IIf(sdr_(i_).ToString = CallerVerifier.GetString2(-1144519918), String.Empty, sdr_(i_).ToString)
                                End If
                            Next
                        End While
                    Else
                        ' No row came back, so each entry gets the marker that BuildUpdateSql
                        ' later treats as changed if the editor still holds it.
                        For i_ = 0 To values.Count - 1
                            values(i_) = CallerVerifier.GetString2(-1144224437)
                        Next
                    End If
                    sdr_.Close()
                Catch ex As Exception
                    GridHelper.ShowTimedAlert("LoadCollection " & ex.Message.ToString, 10000)
                End Try
            Else
                Try
                    DataAccess.ControlTypeName = selectSql & " WHERE " & keyField & " = " & keyValue & ""
                    ' The OLE DB branch reads through ExecuteReaderOnConnection on
                    ' ConnectionString. If that call returns Nothing, HasRows throws and the inner
                    ' Catch shows the alert.
                    Dim dr_ As OleDbDataReader = ExecuteReaderOnConnection(ConnectionString, DataAccess.ControlTypeName, True)
                    Dim i_ As Int32
                    If dr_.HasRows = True Then
                        While dr_.Read()
                            For i_ = 0 To values.Count - 1
                                If dr_(i_) Is DBNull.Value Then
                                    values(i_) = nullText
                                ElseIf IsDate(dr_(i_).ToString) And dr_(i_).ToString.Length >= 10 Then
                                    If controls Is Nothing Then
                                        values(i_) = dr_(i_).ToString.Substring(0, dateLength)
                                    Else
                                        If controls(i_) IsNot Nothing Then
                                            If controls(i_).GetType.Name = "Date" Then
                                                values(i_) = dr_(i_).ToString.Substring(0, dateLength)
                                            Else
                                                values(i_) = IIf(dr_(i_).ToString = CallerVerifier.GetString2(-1144519918), String.Empty, dr_(i_).ToString)
                                            End If
                                        Else
                                            values(i_) = IIf(dr_(i_).ToString = CallerVerifier.GetString2(-1144519918), String.Empty, dr_(i_).ToString)
                                        End If
                                    End If
                                Else
                                    values(i_) = IIf(dr_(i_).ToString = CallerVerifier.GetString2(-1144519918), String.Empty, dr_(i_).ToString)
                                End If
                            Next
                        End While
                    Else
                        For i_ = 0 To values.Count - 1
                            values(i_) = CallerVerifier.GetString2(-1144224437)
                        Next
                    End If
                    ' Closing the reader also closes its connection, because
                    ' ExecuteReaderOnConnection opened it with CloseConnection.
                    dr_.Close()
                Catch ex As Exception
                    GridHelper.ShowTimedAlert("LoadCollection " & ex.Message.ToString, 10000)
                End Try
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("LoadCollection " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Loads one record into values by column name rather than by position. Each entry is first set
    ''' to the fixed marker text. Then each result column whose name appears in fieldNames writes to
    ''' values at that name's index, and unmatched columns are ignored. With fieldNames B, A and a
    ''' result of columns A then B, column A goes to values(1) and B to values(0). Entries whose
    ''' names are absent from the result keep the marker.
    ''' </summary>
    Public Shared Sub FillListFromReader(ByRef values As List(Of String), ByVal selectSql As String, ByVal fieldNames As List(Of String), ByVal keyField As String, ByVal keyValue As Integer, ByVal nullText As String, ByVal dateLength As Short)
        Try
            Dim ip_ As Int32
            For ip_ = 0 To values.Count - 1
                values(ip_) = CallerVerifier.GetString2(-1144224437)
            Next
            DataAccess.ControlTypeName = selectSql & " WHERE " & keyField & " = " & keyValue & ""
            If DataAccess.IsDirty Then
                Dim sdr_ As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If sdr_.HasRows = True Then
                    While sdr_.Read()
                        Dim i_ As Int32 = 0
                        Dim i2_ As Int32
                        For i_ = 0 To sdr_.FieldCount - 1
                            i2_ = fieldNames.IndexOf(sdr_.GetName(i_))
                            If i2_ > -1 Then
                                ' The date test runs before the null test. A DBNull's text is
                                ' empty, so IsDate rejects it and it still reaches the nullText
                                ' branch.
                                If IsDate(sdr_(i_).ToString) And sdr_(i_).ToString.Length >= 10 Then
                                    values(i2_) = sdr_(i_).ToString.Substring(0, dateLength)
                                ElseIf sdr_(i_) Is DBNull.Value Then
                                    values(i2_) = nullText
                                Else
                                    values(i2_) = IIf(sdr_(i_).ToString = CallerVerifier.GetString2(-1144519918), String.Empty, sdr_(i_).ToString)
                                End If
                            End If
                        Next
                    End While
                End If
                sdr_.Close()
                sdr_ = Nothing
            Else
                Dim oDR_ As OleDbDataReader = ExecuteReaderOnConnection(ConnectionString, DataAccess.ControlTypeName, True)
                If oDR_.HasRows = True Then
                    While oDR_.Read()
                        Dim i_ As Int32 = 0
                        Dim i2_ As Int32
                        For i_ = 0 To oDR_.FieldCount - 1
                            i2_ = fieldNames.IndexOf(oDR_.GetName(i_))
                            If i2_ > -1 Then
                                If IsDate(oDR_(i_).ToString) And oDR_(i_).ToString.Length >= 10 Then
                                    values(i2_) = oDR_(i_).ToString.Substring(0, dateLength)
                                ElseIf oDR_(i_) Is DBNull.Value Then
                                    values(i2_) = nullText
                                Else
                                    values(i2_) = IIf(oDR_(i_).ToString = CallerVerifier.GetString2(-1144519918), String.Empty, oDR_(i_).ToString)
                                End If
                            End If
                        Next
                    End While
                End If
                oDR_.Close()
                oDR_ = Nothing
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("LoadCols " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Binds grid to a DataTable loaded from sql, using the SqlClient reader or the OLE DB reader
    ''' according to DataAccess.IsDirty. An empty result clears DataSource instead of binding an
    ''' empty table. Errors, including a Nothing reader, show a ten-second alert.
    ''' </summary>
    Public Shared Sub BindGridToQuery(ByVal grid As GridControl, ByVal sql As String)
        Try
            Dim sel_ As New DataTable
            If DataAccess.IsDirty Then
                Dim sdr_ As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)
                If sdr_.HasRows = True Then
                    sel_.Load(sdr_)
                    grid.DataSource = sel_
                Else
                    grid.DataSource = Nothing
                End If
            Else
                Dim odr_ As OleDbDataReader = ExecuteReaderOnConnection(ConnectionString, sql, True)
                If odr_.HasRows = True Then
                    ' DataTable.Load reads every row from the reader into the table that becomes
                    ' the grid's source.
                    sel_.Load(odr_)
                    grid.DataSource = sel_
                Else
                    grid.DataSource = Nothing
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("ReloadSubTable " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a DataSet holding a parent table and a child table from two queries, with a
    ''' DataRelation named relation_1 between the given columns. Each query is first checked for
    ''' balanced parentheses by counting opening and closing ones, so SELECT (a, with one opening
    ''' and none closing, is refused with a message and Nothing. Both fills share one adapter on
    ''' SharedConnection by swapping its CommandText. The three-argument DataRelation constructor
    ''' also creates constraints, so a child value with no matching parent throws and ends in the
    ''' error box and Nothing.
    ''' </summary>
    Public Shared Function FetchRelatedDataSet(ByVal parentSql As String, ByVal parentTable As String, ByVal childSql As String, ByVal childTable As String, ByVal parentColumnName As String, ByVal childColumnName As String) As DataSet

        Try
            SetControlsEnabled(False)

            If Not TextUtil.CountOccurrences(parentSql, "(") = TextUtil.CountOccurrences(parentSql, ")") Then
                XtraMessageBox.Show(TranslationModule.Translate("Niepoprawna instrukcja narzędzia (branie main q!)."), TranslationModule.Translate("Nie można zaktualizować kartoteki."), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End If

            If Not TextUtil.CountOccurrences(childSql, "(") = TextUtil.CountOccurrences(childSql, ")") Then
                XtraMessageBox.Show(TranslationModule.Translate("Niepoprawna instrukcja narzędzia (branie main.w!)."), TranslationModule.Translate("Nie można zaktualizować kartoteki."), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End If

            EnsureOpen(SharedConnection)

            ' SharedConnection is opened just before, so Fill uses it as it is and leaves it open.
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(parentSql, SharedConnection)
            Dim ds As DataSet = New DataSet
            da.Fill(ds, parentTable)
            da.SelectCommand.CommandText = childSql
            da.Fill(ds, childTable)
            Dim relation As DataRelation
            ' Columns are looked up in the filled tables, so parentColumnName and childColumnName
            ' must be names the queries return. A missing name gives a Nothing column, and the
            ' relation constructor then throws.
            Dim parentcolumn As DataColumn = ds.Tables(parentTable).Columns(parentColumnName)
            Dim childcolumn As DataColumn = ds.Tables(childTable).Columns(childColumnName)
            relation = New DataRelation("relation_1", parentcolumn, childcolumn)
            ds.Relations.Add(relation)
            Return ds

        Catch
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(TranslationModule.Translate("Błąd programu lub bazy danych (adpI)."), TranslationModule.Translate("Nie można zaktualizować kartoteki."), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        Finally
            SetControlsEnabled(True)
        End Try

    End Function

    ''' <summary>
    ''' Adds a relation named relationName to dataSet. The columns are looked up in dataSet by the
    ''' passed tables' TableName, so tables with those names must already be in dataSet.
    ''' createConstraints decides whether unique and foreign-key constraints are added. On any
    ''' failure an error box is shown and Nothing is returned.
    ''' </summary>
    Public Shared Function AddRelation(ByVal dataSet As DataSet, ByVal parentTable As DataTable, ByVal childTable As DataTable, ByVal parentColumnName As String, ByVal childColumnName As String, ByVal createConstraints As Boolean, ByVal relationName As String) As DataSet
        Try
            Dim relation As DataRelation
            Dim parentcolumn As DataColumn = dataSet.Tables(parentTable.TableName).Columns(parentColumnName)
            Dim childcolumn As DataColumn = dataSet.Tables(childTable.TableName).Columns(childColumnName)
            relation = New DataRelation(relationName, parentcolumn, childcolumn, createConstraints)
            dataSet.Relations.Add(relation)
            Return dataSet
        Catch ex_ As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(TranslationModule.Translate("Błąd programu lub bazy danych (gDSR).") & ex_.Message.ToString, TranslationModule.Translate("Nie można zaktualizować kartoteki."), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Collects the distinct values of one column in first-seen order and returns them as a
    ''' parenthesised comma list, ready for an IN clause: rows 5, 3, 5 give (5,3). Values are not
    ''' quoted. No rows, or any failure, give an empty string.
    ''' </summary>
    Public Shared Function JoinColumnValues(ByVal table As DataTable, ByVal columnName As String) As String
        Try

            Dim ilist_ As New List(Of String)
            Dim i_ As String

            ' Contains on a List(Of String) with an Object argument relies on late binding to turn
            ' each value into text before comparing.
            For Each r_ As Object In table.Rows
                If ilist_.Contains(r_(columnName)) = False Then ilist_.Add(r_(columnName))
            Next

            If ilist_ Is Nothing Then
                Return String.Empty
            Else
                If ilist_.Count > 0 Then
                    i_ = "(" & String.Join(",", ilist_) & ")"
                    Return i_
                Else
                    Return String.Empty
                End If
            End If

        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Finds each key in table through its primary key with Rows.Find and joins the non-null
    ''' columnName values of the rows found with commas, without parentheses. Keys with no row and
    ''' null values are skipped, so keys 1, 2 and 9 with only 1 and 2 present give two values.
    ''' Returns an empty string for a Nothing table, for no keys, or for a table without a primary
    ''' key.
    ''' </summary>
    Public Shared Function JoinPrimaryKeyValues(ByVal table As DataTable, ByVal keys As List(Of String), ByVal columnName As String) As String
        Try
            If table Is Nothing OrElse keys Is Nothing OrElse keys.Count = 0 Then Return String.Empty
            If table.PrimaryKey Is Nothing OrElse table.PrimaryKey.Length = 0 Then Return String.Empty
            Dim r_ As DataRow
            Dim n_ As String
            Dim ilist_ As New List(Of String)
            For Each n_ In keys
                ' Rows.Find matches the key text against the primary key column, converting it to
                ' that column's type.
                r_ = table.Rows.Find(n_)
                If r_ IsNot Nothing Then
                    If IsDBNull(r_(columnName)) = False Then
                        ilist_.Add(r_(columnName).ToString)
                    End If
                End If
            Next
            Return String.Join(",", ilist_)
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns the distinct values of an integer column in first-seen order. An empty table returns
    ''' Nothing rather than an empty list, and so does any failure, such as a null value that cannot
    ''' be added to a List(Of Integer). Callers must test for Nothing.
    ''' </summary>
    Public Shared Function CollectDistinctIntColumn(ByVal table As DataTable, ByVal columnName As String) As List(Of Integer)
        Try
            Dim ilist_ As New List(Of Integer)
            For Each r_ As Object In table.Rows
                If ilist_.Contains(r_(columnName)) = False Then ilist_.Add(r_(columnName))
            Next
            If ilist_ Is Nothing Then
                Return Nothing
            Else
                If ilist_.Count > 0 Then
                    Return ilist_
                Else
                    Return Nothing
                End If
            End If
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Joins the first column of every row of sql, with delimiter between values, trimming the
    ''' trailing delimiter by its length. With numbered set, each value is prefixed by its 1-based
    ''' position and a tab, so rows a and b with delimiter ; give 1 + tab + a + ; + 2 + tab + b. An
    ''' empty result or any failure gives an empty string. The reader is also closed in the Finally,
    ''' which closes its connection.
    ''' </summary>
    Public Shared Function ConcatenateColumn(ByVal sql As String, ByVal delimiter As String, ByVal numbered As Boolean) As String
        If DataAccess.IsDirty Then
            Dim sdr_ As SqlClient.SqlDataReader = Nothing
            Try
                Dim s_ As String = String.Empty
                sdr_ = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)
                If sdr_.HasRows = True Then
                    Dim y_ As Int32 = 1
                    While sdr_.Read()
                        s_ += IIf(numbered, y_.ToString + vbTab, String.Empty) & sdr_(0).ToString & delimiter
                        y_ += 1
                    End While
                End If
                sdr_.Close()
                ' Removing delimiter.Length characters cuts exactly the last delimiter, even when
                ' the delimiter is longer than one character.
                If s_.Length > 0 Then s_ = s_.Substring(0, s_.Length - delimiter.Length)
                Return s_
            Catch
                Return String.Empty
            Finally
                If sdr_ IsNot Nothing Then sdr_.Close()
                sdr_ = Nothing
            End Try
        End If
        Dim ods_ As OleDbDataReader = Nothing
        Try
            Dim s_ As String = String.Empty
            ods_ = ExecuteReaderOnConnection(ConnectionString, sql, True)
            If ods_.HasRows = True Then
                Dim y_ As Int32 = 1
                While ods_.Read()
                    s_ += IIf(numbered, y_.ToString + vbTab, String.Empty) & ods_(0).ToString & delimiter
                    y_ += 1
                End While
            End If
            ods_.Close()
            If s_.Length > 0 Then s_ = s_.Substring(0, s_.Length - delimiter.Length)
            Return s_
        Catch
            Return String.Empty
        Finally
            If ods_ IsNot Nothing Then ods_.Close()
            ods_ = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same joining rule as ConcatenateColumn. The SqlClient branch uses the passed connString, and
    ''' the OLE DB branch opens databasePath through ExecuteReaderOnDatabase without a password.
    ''' </summary>
    Public Shared Function ConcatenateColumnWithDelimiter(ByVal sql As String, ByVal delimiter As String, ByVal numbered As Boolean, ByVal databasePath As String, ByVal connString As String) As String
        If DataAccess.IsDirty Then
            Dim sdr_ As SqlClient.SqlDataReader = Nothing
            Try
                Dim s_ As String = String.Empty
                sdr_ = DataAccess.ExecuteQueryReader(connString, sql, True)
                If sdr_.HasRows = True Then
                    Dim y_ As Int32 = 1
                    While sdr_.Read()
                        s_ += IIf(numbered, y_.ToString + vbTab, String.Empty) & sdr_(0).ToString + delimiter
                        y_ += 1
                    End While
                End If
                sdr_.Close()
                If s_.Length > 0 Then s_ = s_.Substring(0, s_.Length - delimiter.Length)
                Return s_
            Catch
                Return String.Empty
            Finally
                If sdr_ IsNot Nothing Then sdr_.Close()
                sdr_ = Nothing
            End Try
        End If
        Dim ods_ As OleDbDataReader = Nothing
        Try
            Dim s_ As String = String.Empty
            ods_ = ExecuteReaderOnDatabase(sql, databasePath, String.Empty)
            If ods_.HasRows = True Then
                Dim y_ As Int32 = 1
                While ods_.Read()
                    s_ += IIf(numbered, y_.ToString + vbTab, String.Empty) & ods_(0).ToString + delimiter
                    y_ += 1
                End While
            End If
            ods_.Close()
            If s_.Length > 0 Then s_ = s_.Substring(0, s_.Length - delimiter.Length)
            Return s_
        Catch
            Return String.Empty
        Finally
            If ods_ IsNot Nothing Then ods_.Close()
            ods_ = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads the first column of every row into a list of integers. An empty result gives an empty
    ''' list, while any failure, including a null or non-numeric value, gives Nothing.
    ''' </summary>
    Public Shared Function ReadIntList(ByVal sql As String) As List(Of Integer)
        Try
            Dim ls_ As New List(Of Integer)
            If DataAccess.IsDirty Then
                Dim sdr_ As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)
                While sdr_.Read()
                    ls_.Add(sdr_(0))
                End While
                sdr_.Close()
            Else
                Dim odr_ As OleDbDataReader = ExecuteReaderOnConnection(ConnectionString, sql, True)
                While odr_.Read()
                    ls_.Add(odr_(0))
                End While
                odr_.Close()
            End If
            Return ls_
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads the first column of every row into a list of strings. An empty result gives an empty
    ''' list and any failure gives Nothing; a null value cannot be converted to a string, so it also
    ''' ends in Nothing.
    ''' </summary>
    Public Shared Function ReadStringList(ByVal sql As String) As List(Of String)
        Try
            Dim ls_ As New List(Of String)
            If DataAccess.IsDirty Then
                Dim sdr_ As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, sql, True)
                If sdr_.HasRows = True Then
                    While sdr_.Read()
                        ls_.Add(sdr_(0))
                    End While
                End If
                sdr_.Close()
                sdr_ = Nothing
            Else
                Dim odr_ As OleDbDataReader = ExecuteReaderOnConnection(ConnectionString, sql, True)
                If odr_.HasRows = True Then
                    While odr_.Read()
                        ls_.Add(odr_(0))
                    End While
                End If
                odr_.Close()
                odr_ = Nothing
            End If
            Return ls_
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Rewrites sql around revision. A revision of 0 returns sql unchanged. Otherwise characters 0
    ''' to 5 are kept, the character at index 6 is dropped, and NP &lt;&gt; followed by the revision
    ''' number is placed between them and the rest. For SELECT * FROM T with revision 4 the result
    ''' is SELECTNP &lt;&gt; 4* FROM T. Text shorter than 7 characters makes Substring throw, and
    ''' the original sql is returned.
    ''' </summary>
    Public Shared Function SetRevisionNumber(ByVal sql As String, ByVal revision As Integer) As String
        Try
            If revision = 0 Then Return sql
            Return sql.Substring(0, 6) + "NP <> " + revision.ToString & "" + sql.Substring(7, sql.Length - 7)
        Catch
            Return sql
        End Try
    End Function

    ''' <summary>
    ''' Reads a table's column layout from an Access file into ColumnBuffers, one entry per column
    ''' in schema order in each list, the way GetTableSchema does for the local file. The KONTR_
    ''' prefix and _KONTRAHENCI suffix are removed from tableName first, so KONTR_A_KONTRAHENCI
    ''' reads table A. Sizes, Precisions and Scales take schema fields 2, 3 and 4 as text. Any
    ''' failure returns Nothing.
    ''' </summary>
    Public Shared Function GetTableMetadata(ByVal tableName As String, ByVal databasePath As String, ByVal password As String) As ProcessingState.ColumnBuffers
        Try
            SetControlsEnabled(False)
            tableName = tableName.Replace("KONTR_", String.Empty).Replace("_KONTRAHENCI", String.Empty)

            Dim buffers_ As New ProcessingState.ColumnBuffers
            buffers_.Names = New ArrayList
            buffers_.Captions = New ArrayList
            buffers_.Prices = New ArrayList
            buffers_.Defaults = New ArrayList
            buffers_.Sizes = New ArrayList
            buffers_.Precisions = New ArrayList
            buffers_.Scales = New ArrayList

            Dim conn_ As New OleDbConnection
            ' An empty password opens the file with OpenConnection; any other value goes through
            ' OpenConnectionWithDatabase.
            If password.Length = 0 Then
                conn_ = OpenConnection(databasePath)
            Else
                conn_ = OpenConnectionWithDatabase(databasePath, password)
            End If
            Dim cmd_ As New OleDbCommand(tableName, conn_)
            Dim reader_ As OleDbDataReader
            Dim dt_ As DataTable
            Dim i_ As Int32

            cmd_.CommandType = CommandType.TableDirect
            ' TableDirect with SchemaOnly reads only the column layout of the table named by
            ' tableName.
            reader_ = cmd_.ExecuteReader(CommandBehavior.SchemaOnly)
            dt_ = reader_.GetSchemaTable()
            For i_ = 0 To dt_.Rows.Count - 1
                buffers_.Names.Add(FormLauncher.BracketName(dt_.Rows(i_)(0).ToString))
                buffers_.Prices.Add(dt_.Rows(i_)(5).ToString.Remove(0, 7).ToLower)
                buffers_.Captions.Add(FormLauncher.BracketName(dt_.Rows(i_)(0).ToString))
                buffers_.Sizes.Add(dt_.Rows(i_)(2).ToString)
                buffers_.Precisions.Add(dt_.Rows(i_)(3).ToString)
                buffers_.Scales.Add(dt_.Rows(i_)(4).ToString)
                buffers_.Defaults.Add(String.Empty)
            Next
            reader_.Close()

            buffers_.Descriptions = New ArrayList
            ' A second run with KeyInfo supplies the key details the Descriptions filter needs.
            reader_ = cmd_.ExecuteReader(CommandBehavior.KeyInfo)
            dt_ = reader_.GetSchemaTable()
            Dim b_ As Boolean = False
            For i_ = 0 To dt_.Rows.Count - 1
                If dt_.Rows(i_).Item(14) Is System.DBNull.Value = False Then b_ = CBool(dt_.Rows(i_).Item(14))
                ' Same b_ carry-over rule as in GetTableSchema: the flag from field 14 keeps its
                ' last non-null value across rows, and only columns with field 8 and b_ both false
                ' are listed.
                If Not dt_.Rows(i_).Item(8) And Not b_ Then
                    buffers_.Descriptions.Add(FormLauncher.BracketName(dt_.Rows(i_)(0).ToString))
                End If
            Next

            ' Cleanup errors are ignored so that the buffers already filled are still returned.
            Try
                reader_.Close()
                reader_ = Nothing
                cmd_.Dispose()
                conn_.Close()
                conn_.Dispose()
            Catch ex As Exception
            End Try

            Return buffers_
        Catch ex As Exception
            Return Nothing
        Finally
            SetControlsEnabled(True)
        End Try
    End Function

    ''' <summary>
    ''' Binds grid to the DefaultView of a table filled from sql under a fixed table name, taken
    ''' from the DataAccess connection or from databasePath. FillTable returns Nothing on failure,
    ''' so reading DefaultView throws and control moves to the Catch.
    ''' </summary>
    Public Shared Sub BindGridView(ByVal grid As GridControl, ByVal sql As String, ByVal databasePath As String, ByVal password As String)
        Try
            If DataAccess.IsDirty Then
                grid.DataSource = DataAccess.FillDataTable(sql, CallerVerifier.GetString2(-1144099859), DataAccess.Connection).DefaultView
            Else
                grid.DataSource = FillTable(sql, CallerVerifier.GetString2(-1144099859), databasePath, password, False).DefaultView
            End If
        Catch
            ' DataAccess.FillDataTable has already shown its own error; FillTable shows none.
            If Not DataAccess.IsDirty Then GridHelper.ShowTimedAlert("Błąd SQL: " & sql, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a table from sql on an Access file opened for this call and returns it; empty sql or
    ''' any failure returns Nothing. forceLocal makes the file be read even when DataAccess.IsDirty
    ''' is set. The connection is disposed in the Finally, and the returned DataTable keeps its rows
    ''' without it.
    ''' </summary>
    Public Shared Function FillTable(ByVal sql As String, ByVal tableName As String, ByVal databasePath As String, ByVal password As String, ByVal forceLocal As Boolean) As DataTable
        Dim conn_ As OleDbConnection = Nothing
        Try
            SetControlsEnabled(False)
            If sql.Length = 0 Then Return Nothing
            If DataAccess.IsDirty And Not forceLocal Then Return DataAccess.FillDataTable(sql, tableName, DataAccess.Connection)

            Dim da_ As OleDbDataAdapter
            Dim ds_ As DataSet
            If password.Length = 0 Then
                conn_ = OpenConnection(databasePath)
            Else
                conn_ = OpenConnectionWithDatabase(databasePath, password)
            End If
            ' The adapter works on the already-open file connection and leaves it open for the
            ' Finally to dispose.
            da_ = New OleDbDataAdapter(sql, conn_)
            ds_ = New DataSet
            da_.Fill(ds_, tableName)
            Return ds_.Tables(tableName)
        Catch
            Return Nothing
        Finally
            If conn_ IsNot Nothing Then conn_.Dispose()
            SetControlsEnabled(True)
        End Try
    End Function

    ''' <summary>
    ''' Runs sql on the caller's command, keeping its connection and any transaction, and loads the
    ''' result into a DataTable named tableName. The command's CommandText is overwritten, and its
    ''' connection must already be open. Empty sql or any failure returns Nothing.
    ''' </summary>
    Public Shared Function ExecuteCommandToTable(ByVal sql As String, ByVal tableName As String, ByVal target As String, ByVal command As OleDbCommand) As DataTable
        Try
            If sql.Length = 0 Then Return Nothing
            command.CommandText = sql
            Dim reader_ As OleDbDataReader = command.ExecuteReader()
            If reader_ Is Nothing Then Return Nothing
            Dim dt_ As New DataTable
            dt_.TableName = tableName
            dt_.Load(reader_)
            Return dt_
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fills a checked combo box from sql. The value and display members are set in both cases, and
    ''' DataSource is the loaded table, or Nothing when there are no rows. Failures produce no
    ''' message. With DataAccess.IsDirty set, DataAccess.BindCheckedComboBox uses connString instead
    ''' of databasePath.
    ''' </summary>
    Public Shared Sub BindCheckedComboBox(ByVal edit As CheckedComboBoxEdit, ByVal sql As String, ByVal valueMember As String, ByVal displayMember As String, ByVal databasePath As String, ByVal connString As String)
        Try
            SetControlsEnabled(False)
            If DataAccess.IsDirty Then
                DataAccess.BindCheckedComboBox(edit, sql, valueMember, displayMember, connString)
                Return
            End If
            Dim reader_ As OleDbDataReader
            Dim dt_ As New DataTable
            reader_ = ExecuteReaderOnDatabase(sql, databasePath, String.Empty)
            If reader_.HasRows Then
                dt_.Load(reader_)
                edit.Properties.ValueMember = valueMember
                edit.Properties.DisplayMember = displayMember
                edit.Properties.DataSource = dt_
            Else
                edit.Properties.ValueMember = valueMember
                edit.Properties.DisplayMember = displayMember
                edit.Properties.DataSource = Nothing
            End If
        Catch
        Finally
            SetControlsEnabled(True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens databasePath, with or without password, and returns a live reader over sql. Because of
    ''' CloseConnection, the caller closes the connection by closing the reader. If the file cannot
    ''' be opened, the command has no connection, EnsureOpen throws, and a message box is shown
    ''' before the Nothing result.
    ''' </summary>
    Public Shared Function ExecuteReaderOnDatabase(ByVal sql As String, ByVal databasePath As String, ByVal password As String) As OleDbDataReader
        Try
            SetControlsEnabled(False)
            Dim conn_ As New OleDbConnection
            If password.Length = 0 Then
                conn_ = OpenConnection(databasePath)
            Else
                conn_ = OpenConnectionWithDatabase(databasePath, password)
            End If
            Dim cmd_ As New OleDbCommand(sql, conn_)
            EnsureOpen(cmd_.Connection)
            Return cmd_.ExecuteReader(CommandBehavior.CloseConnection)
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144061054) & ex.Message.ToString, CallerVerifier.GetString2(-1144519653))
            Return Nothing
        Finally
            SetControlsEnabled(True)
        End Try
    End Function

    ''' <summary>
    ''' Returns the raw scalar result from an Access file opened for this call: Nothing for no row,
    ''' and DBNull.Value for a null value or after an OleDbException, which is shown in a message
    ''' box. The connection is closed before returning.
    ''' </summary>
    Public Shared Function ExecuteScalarOnDatabase(ByVal sql As String, ByVal databasePath As String) As Object
        Dim conn_ As New OleDbConnection
        conn_ = OpenConnection(databasePath)
        Dim cmd_ As New OleDbCommand(sql, conn_)
        Dim result_ As Object = DBNull.Value
        Try
            If cmd_.Connection.State = ConnectionState.Closed Then cmd_.Connection.Open()
            result_ = cmd_.ExecuteScalar()
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144028824) & String.Format("Błąd: {0}", ex_.Message))
        Finally
            If cmd_.Connection.State <> ConnectionState.Closed Then cmd_.Connection.Close()
        End Try
        Return result_
    End Function

    ''' <summary>
    ''' Returns the scalar result of sql on databasePath as a Boolean, where a number counts as True
    ''' when non-zero. An OleDbException gives False and shows a message only when showErrors is
    ''' set.
    ''' </summary>
    Public Shared Function ExecuteBoolQuery(ByVal sql As String, ByVal databasePath As String, ByVal password As String, ByVal showErrors As Boolean) As Boolean
        Dim conn_ As New OleDbConnection
        If password.Length = 0 Then
            conn_ = OpenConnection(databasePath)
        Else
            conn_ = OpenConnectionWithDatabase(databasePath, password)
        End If
        Dim cmd_ As New OleDbCommand(sql, conn_)
        Dim result_ As Boolean = False
        Try
            If cmd_.Connection.State = ConnectionState.Closed Then cmd_.Connection.Open()
            ' Convert.ToBoolean of Nothing gives False, so a query that returns no row yields
            ' False.
            result_ = Convert.ToBoolean(cmd_.ExecuteScalar())
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            If showErrors Then XtraMessageBox.Show(CallerVerifier.GetString2(-1144519193) & String.Format("Błąd: {0}", ex_.Message))
        Finally
            If cmd_.Connection.State <> ConnectionState.Closed Then cmd_.Connection.Close()
        End Try
        Return result_
    End Function

    ''' <summary>
    ''' Returns the scalar result as text. No row and a null value both give an empty string, as
    ''' does an OleDbException, which is shown only when showErrors is set.
    ''' </summary>
    Public Shared Function ExecuteStringQuery(ByVal sql As String, ByVal databasePath As String, ByVal password As String, ByVal showErrors As Boolean) As String
        Dim conn_ As New OleDbConnection
        If password.Length = 0 Then
            conn_ = OpenConnection(databasePath)
        Else
            conn_ = OpenConnectionWithDatabase(databasePath, password)
        End If
        Dim cmd_ As New OleDbCommand(sql, conn_)
        Dim result_ As String = String.Empty
        Try
            If cmd_.Connection.State = ConnectionState.Closed Then cmd_.Connection.Open()
            result_ = Convert.ToString(cmd_.ExecuteScalar())
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            If showErrors Then XtraMessageBox.Show(CallerVerifier.GetString2(-1144519181) & String.Format("Błąd: {0}", ex_.Message))
        Finally
            If cmd_.Connection.State <> ConnectionState.Closed Then cmd_.Connection.Close()
        End Try
        Return result_
    End Function

    ''' <summary>
    ''' Single scalar from an Access file opened without a password. No row, null and empty text
    ''' give 0; an OleDbException shows a message and gives 0.
    ''' </summary>
    Public Shared Function ExecuteFloatQuery(ByVal sql As String, ByVal databasePath As String) As Single
        Dim conn_ As New OleDbConnection
        conn_ = OpenConnection(databasePath)
        Dim cmd_ As New OleDbCommand(sql, conn_)
        ExecuteFloatQuery = 0
        Try
            If cmd_.Connection.State = ConnectionState.Closed Then cmd_.Connection.Open()
            Dim result_ As Object = cmd_.ExecuteScalar()
            If result_ Is Nothing Then
                ExecuteFloatQuery = 0
            Else
                If result_ Is DBNull.Value Or result_.ToString.Length = 0 Then
                    ExecuteFloatQuery = 0
                Else
                    ExecuteFloatQuery = Convert.ToSingle(result_)
                End If
            End If
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144519224) & String.Format("Błąd: {0}", ex_.Message))
            Return 0
        Finally
            If cmd_.Connection.State <> ConnectionState.Closed Then cmd_.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Decimal version of ExecuteFloatQuery. The close in its Finally is wrapped in a Try, so a
    ''' cleanup error is ignored.
    ''' </summary>
    Public Shared Function ExecuteDecimalQuery(ByVal sql As String, ByVal databasePath As String) As Decimal
        Dim conn_ As New OleDbConnection
        conn_ = OpenConnection(databasePath)
        Dim cmd_ As New OleDbCommand(sql, conn_)
        ExecuteDecimalQuery = 0
        Try
            If cmd_.Connection.State = ConnectionState.Closed Then cmd_.Connection.Open()
            Dim result_ As Object = cmd_.ExecuteScalar()
            If result_ Is Nothing Then
                ExecuteDecimalQuery = 0
            Else
                If result_ Is DBNull.Value Or result_.ToString.Length = 0 Then
                    ExecuteDecimalQuery = 0
                Else
                    ExecuteDecimalQuery = Convert.ToDecimal(result_)
                End If
            End If
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144519227) & String.Format("Błąd: {0}", ex_.Message))
            Return 0
        Finally
            Try
                If cmd_.Connection.State <> ConnectionState.Closed Then cmd_.Connection.Close()
            Catch
            End Try
        End Try
    End Function

    ''' <summary>
    ''' Byte scalar from an Access file. Before anything is opened, the count of opening parentheses
    ''' must equal the count of a fixed text from CallerVerifier.GetString2; otherwise a critical
    ''' box is shown and 0 is returned. No row, null and empty text give 0, and a value above 255
    ''' throws an OverflowException to the caller.
    ''' </summary>
    Public Shared Function ExecuteByteQuery(ByVal sql As String, ByVal databasePath As String) As Byte
        If Not TextUtil.CountOccurrences(sql, "(") = TextUtil.CountOccurrences(sql, CallerVerifier.GetString2(-1144100262)) Then
            MsgBox(TranslationModule.Translate(CallerVerifier.GetString2(-1144507319)), MsgBoxStyle.Critical, CallerVerifier.GetString2(-1144101147))
            Return 0
        End If
        Dim conn_ As New OleDbConnection
        conn_ = OpenConnection(databasePath)
        Dim cmd_ As New OleDbCommand(sql, conn_)
        Try
            ExecuteByteQuery = 0
            If cmd_.Connection.State = ConnectionState.Closed Then cmd_.Connection.Open()
            Dim result_ As Object = cmd_.ExecuteScalar()
            If result_ Is Nothing Then
                ExecuteByteQuery = 0
            Else
                If result_ Is DBNull.Value Or result_.ToString.Length = 0 Then
                    ExecuteByteQuery = 0
                Else
                    ExecuteByteQuery = Convert.ToByte(result_)
                End If
            End If
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144519214) & String.Format("Błąd: {0}", ex_.Message))
            Return 0
        Finally
            If cmd_.Connection.State <> ConnectionState.Closed Then cmd_.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Int32 scalar from an Access file opened with or without password. No row, null and empty
    ''' text give 0. An OleDbException closes any wait form, shows a message and gives 0.
    ''' </summary>
    Public Shared Function ExecuteIntQuery(ByVal sql As String, ByVal databasePath As String, ByVal password As String) As Integer
        Dim conn_ As New OleDbConnection
        If password.Length = 0 Then
            conn_ = OpenConnection(databasePath)
        Else
            conn_ = OpenConnectionWithDatabase(databasePath, password)
        End If
        Dim cmd_ As New OleDbCommand(sql, conn_)
        Try
            ExecuteIntQuery = 0
            If cmd_.Connection.State = ConnectionState.Closed Then cmd_.Connection.Open()
            Dim result_ As Object = cmd_.ExecuteScalar()
            If result_ Is Nothing Then
                ExecuteIntQuery = 0
            Else
                If result_ Is DBNull.Value Or result_.ToString.Length = 0 Then
                    ExecuteIntQuery = 0
                Else
                    ExecuteIntQuery = Convert.ToInt32(result_)
                End If
            End If
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144055308) & String.Format("Błąd: {0}", ex_.Message))
            Return 0
        Finally
            If cmd_.Connection.State <> ConnectionState.Closed Then cmd_.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Int16 scalar from an Access file, with the same parenthesis check as ExecuteByteQuery shown
    ''' as an exclamation box. No row, null and empty text give 0.
    ''' </summary>
    Public Shared Function ExecuteShortQuery(ByVal sql As String, ByVal databasePath As String) As Short
        If Not TextUtil.CountOccurrences(sql, "(") = TextUtil.CountOccurrences(sql, CallerVerifier.GetString2(-1144100262)) Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144507319)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return 0
        End If
        Dim conn_ As New OleDbConnection
        conn_ = OpenConnection(databasePath)
        Dim cmd_ As New OleDbCommand(sql, conn_)
        Try
            ExecuteShortQuery = 0
            If cmd_.Connection.State = ConnectionState.Closed Then cmd_.Connection.Open()
            Dim result_ As Object = cmd_.ExecuteScalar()
            If result_ Is Nothing Then
                ExecuteShortQuery = 0
            Else
                If result_ Is DBNull.Value Or result_.ToString.Length = 0 Then
                    ExecuteShortQuery = 0
                Else
                    ExecuteShortQuery = Convert.ToInt16(result_)
                End If
            End If
            cmd_.Connection.Close()
        Catch ex_ As OleDbException
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144519249) & String.Format("Błąd: {0}", ex_.Message))
            Return 0
        Finally
            If cmd_.Connection.State <> ConnectionState.Closed Then cmd_.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Runs one statement in a transaction on an Access file opened for this call and returns the
    ''' affected row count after showing it in a message box. An OleDbException rolls back, shows an
    ''' error box and returns 0. Once the transaction has started, the Finally closes the
    ''' connection.
    ''' </summary>
    Public Shared Function ExecuteNonQueryOnDatabase(ByVal sql As String, ByVal databasePath As String, ByVal timeout As Integer, ByVal password As String) As Integer
        SetControlsEnabled(False)
        Dim conn_ As New OleDbConnection
        Dim cmd_ As New OleDbCommand
        If password.Length = 0 Then
            conn_ = OpenConnection(databasePath)
        Else
            conn_ = OpenConnectionWithDatabase(databasePath, password)
        End If
        EnsureOpen(conn_)
        Dim transakt_ As OleDbTransaction = conn_.BeginTransaction
        cmd_.Connection = conn_
        cmd_.Transaction = transakt_
        cmd_.CommandText = sql
        Try
            cmd_.CommandTimeout = timeout
            Dim count_ As Integer = cmd_.ExecuteNonQuery
            transakt_.Commit()
            XtraMessageBox.Show(String.Format(TranslationModule.Translate("Wykonano {0} instrukcji"), count_), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return count_
        Catch ex_ As OleDbException
            transakt_.Rollback()
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144519260) & ex_.Message, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            conn_.Close()
            SetControlsEnabled(True)
        End Try
    End Function

    ''' <summary>
    ''' Runs one statement in a transaction on an Access file and reports the affected row count
    ''' through the ByRef affected argument; the Integer result stays 0. The Catch handles
    ''' SqlClient.SqlException, and the Finally closes the connection.
    ''' </summary>
    Public Shared Function ExecuteNonQueryInTransaction(ByVal sql As String, ByVal databasePath As String, ByRef affected As Integer, ByVal timeout As Integer, ByVal password As String) As Integer
        SetControlsEnabled(False)
        Dim conn_ As New OleDbConnection
        Dim cmd_ As New OleDbCommand
        If password.Length = 0 Then
            conn_ = OpenConnection(databasePath)
        Else
            conn_ = OpenConnectionWithDatabase(databasePath, password)
        End If
        EnsureOpen(conn_)
        Dim transakt_ As OleDbTransaction = conn_.BeginTransaction
        cmd_.Connection = conn_
        cmd_.Transaction = transakt_
        cmd_.CommandText = sql
        Try
            cmd_.CommandTimeout = timeout
            affected = cmd_.ExecuteNonQuery
            transakt_.Commit()
        Catch ex_ As SqlClient.SqlException
            transakt_.Rollback()
        Finally
            conn_.Close()
            SetControlsEnabled(True)
        End Try
    End Function

    ''' <summary>
    ''' Runs every non-blank script in scripts as one transaction on an Access file, stepping
    ''' progress after each, and returns True only after the commit. The first failure rolls
    ''' everything back, shows the failing index and command text, and returns False. With
    ''' raiseLimits set, AppHelper.WriteRegistryFlag writes one pair of values before the run and
    ''' another pair in the outer Finally, so the second pair is written however the run ends.
    ''' </summary>
    Public Shared Function RunScriptsWithProgress(ByVal form As XtraForm, ByVal scripts As List(Of String), ByVal databasePath As String, ByVal password As String, ByVal progress As ProgressBarControl, ByVal timeout As Integer, ByVal raiseLimits As Boolean) As Boolean
        Dim i_ As Integer = 0
        Dim conn_ As OleDbConnection
        Dim cmd_ As OleDbCommand
        Try
            SetControlsEnabled(False)
            If raiseLimits Then AppHelper.WriteRegistryFlag(40000000L, 9500L, False)
            SplashScreenManager.ShowForm(form, GetType(WaitForm), True, True, False)
            conn_ = New OleDbConnection
            cmd_ = New OleDbCommand
            If password.Length = 0 Then
                conn_ = OpenConnection(databasePath)
            Else
                conn_ = OpenConnectionWithDatabase(databasePath, password)
            End If
            ' OpenConnection already returns an open connection; this Open only covers one that is
            ' Closed by now.
            If conn_.State = ConnectionState.Closed Then conn_.Open()
            Dim transakt_ As OleDbTransaction = conn_.BeginTransaction
            cmd_.Connection = conn_
            cmd_.Transaction = transakt_
            cmd_.CommandTimeout = timeout
            Try
                If progress IsNot Nothing Then
                    progress.Properties.Step = 1
                    progress.Properties.PercentView = True
                    ' Maximum is the full script count, but only non-blank scripts step the bar,
                    ' so 4 scripts with 1 blank leave the bar at 3 of 4, 75 percent.
                    progress.Properties.Maximum = scripts.Count
                    progress.Properties.Minimum = 0
                    progress.EditValue = 0
                End If
                For i_ = 0 To scripts.Count - 1
                    If scripts(i_).Trim.Length > 0 Then
                        cmd_.CommandText = scripts(i_)
                        cmd_.ExecuteNonQuery()
                        If progress IsNot Nothing Then
                            progress.PerformStep()
                            progress.Update()
                        End If
                        ' DoEvents lets the form repaint and the progress bar show between
                        ' statements.
                        Application.DoEvents()
                    End If
                Next
                transakt_.Commit()
                Return True
            Catch ex_ As Exception
                SplashScreenManager.CloseForm(False)
                ' The wait form is closed first so that the error box appears in front.
                transakt_.Rollback()
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144519287) & i_.ToString & CallerVerifier.GetString2(-1144118488) & cmd_.CommandText & CallerVerifier.GetString2(-1144118488) & ex_.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Finally
                ' The Access connection is closed on every path through the inner Try, after
                ' Commit or Rollback.
                conn_.Close()
            End Try
        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144519290) & ex.Message.ToString)
            Return False
        Finally
            SplashScreenManager.CloseForm(False)
            If raiseLimits Then AppHelper.WriteRegistryFlag(15000L, 0L, False)
            SetControlsEnabled(True)
        End Try
    End Function

    ''' <summary>
    ''' Fills a lookup editor from sql on databasePath, appending a fixed text from
    ''' CallerVerifier.GetString2 when sql does not already end with it. Columns are added only when
    ''' none is visible: the value member hidden at index 0, the display member, then any names from
    ''' the comma-separated extraColumns. Extra columns also enable sorting by header and let
    ''' searchInPopup pick the search mode. The drop-down shows the smaller of rows and maxRows, so
    ''' 3 rows with maxRows 10 show 3, and 25 rows show 10. Failures produce no message.
    ''' </summary>
    Public Shared Sub BindLookUpFromQuery(ByVal edit As LookUpEdit, ByVal sql As String, ByVal valueMember As String, ByVal displayMember As String, ByVal extraColumns As String, ByVal searchInPopup As Boolean, ByVal maxRows As Byte, ByVal databasePath As String, ByVal connString As String)
        Try
            SetControlsEnabled(False)
            If DataAccess.IsDirty Then
                DataAccess.BindLookUpFromQuery(edit, sql, valueMember, displayMember, connString, extraColumns, searchInPopup, maxRows)
                Return
            End If
            Dim dt_ As New DataTable
            ' The old data source is cleared first, so a failed reload leaves the editor empty
            ' rather than showing stale rows.
            If edit.Properties.DataSource IsNot Nothing Then edit.Properties.DataSource = Nothing
            If Not sql.EndsWith(CallerVerifier.GetString2(-1144028248)) Then sql &= CallerVerifier.GetString2(-1144028248)
            Dim i_ As Integer
            Dim reader_ As OleDbDataReader = ExecuteReaderOnDatabase(sql, databasePath, String.Empty)
            If reader_.HasRows Then
                dt_.Load(reader_)
                edit.Properties.DataSource = dt_
                edit.Properties.ValueMember = valueMember
                edit.Properties.DisplayMember = displayMember
                ' Existing visible columns are kept, so a second call does not add duplicate
                ' columns.
                If edit.Properties.Columns.VisibleCount = 0 Then
                    With edit.Properties.Columns
                        .Add(New LookUpColumnInfo(valueMember, 0))
                        edit.Properties.Columns(0).Visible = False
                        .Add(New LookUpColumnInfo(displayMember))
                        If extraColumns.Length > 0 Then
                            Dim names_() As String = extraColumns.Split(","c)
                            For i_ = 0 To names_.Length - 1
                                .Add(New LookUpColumnInfo(names_(i_)))
                            Next
                            edit.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                            edit.Properties.HeaderClickMode = HeaderClickMode.Sorting
                            If searchInPopup Then
                                edit.Properties.SearchMode = SearchMode.OnlyInPopup
                            Else
                                edit.Properties.SearchMode = SearchMode.AutoFilter
                            End If
                        Else
                            edit.Properties.BestFitMode = BestFitMode.BestFitResizePopup
                            edit.Properties.HeaderClickMode = HeaderClickMode.Default
                            edit.Properties.SearchMode = SearchMode.AutoFilter
                        End If
                    End With
                End If
                ' Index 1 is the display column added above, so typing searches the displayed
                ' text.
                edit.Properties.AutoSearchColumnIndex = 1
                If dt_.Rows.Count < maxRows Then
                    edit.Properties.DropDownRows = dt_.Rows.Count
                Else
                    edit.Properties.DropDownRows = maxRows
                End If
            Else
                edit.Properties.ValueMember = valueMember
                edit.Properties.DisplayMember = displayMember
                edit.Properties.DataSource = Nothing
            End If
        Catch
        Finally
            SetControlsEnabled(True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs a list of scripts as one transaction, on DataAccess.Connection when DataAccess.IsDirty
    ''' is set and on SharedConnection otherwise, with an optional bar item and progress bar.
    ''' Returns False at once when CheckNotLocked refuses or the list is empty. The first failing
    ''' statement rolls back, shows its message, index and text, and returns False. With confirm
    ''' set, the user must answer Yes before the commit. After the commit, noticeMode 1 shows a
    ''' short notice, 2 and 3 show fixed alerts, and any other value an alert with noticeText.
    ''' </summary>
    Public Shared Function RunScriptsWithProgressAndSql(ByVal form As XtraForm, ByVal scripts As List(Of String), ByVal timeout As Integer, ByVal progress As ProgressBarControl, ByVal noticeMode As Byte, ByVal confirm As Boolean, ByVal barItem As BarEditItem, ByVal caption As String, ByVal barProgress As RepositoryItemProgressBar, ByVal percentView As Boolean, ByVal noticeText As String) As Boolean
        Try
            SetControlsEnabled(False)
            If Not CheckNotLocked() Then Return False
            If scripts.Count = 0 Then Return False
            SplashScreenManager.ShowForm(form, GetType(WaitForm), True, True, False)
            Dim i_ As Integer
            Dim j_ As Integer
            Dim sqlConn_ As SqlClient.SqlConnection
            Dim oleConn_ As OleDbConnection
            Dim oleTrans_ As OleDbTransaction
            Dim sqlCmd_ As SqlClient.SqlCommand
            Dim sqlTrans_ As SqlClient.SqlTransaction
            Dim oleCmd_ As OleDbCommand
            If DataAccess.IsDirty Then
                sqlConn_ = New SqlClient.SqlConnection
                sqlCmd_ = New SqlClient.SqlCommand
                sqlConn_ = DataAccess.Connection
                ' The shared SqlClient connection is opened only when Closed, and the transaction
                ' and command are attached to it before any statement runs.
                If sqlConn_.State = ConnectionState.Closed Then sqlConn_.Open()
                sqlTrans_ = sqlConn_.BeginTransaction
                sqlCmd_.Connection = sqlConn_
                sqlCmd_.Transaction = sqlTrans_
                sqlCmd_.CommandTimeout = timeout
                Try
                    If barItem IsNot Nothing Then
                        barItem.Visibility = BarItemVisibility.Always
                        ' The bar item's EditValue is the 0-based script index, so Maximum is
                        ' Count - 1: with 5 scripts, the last index, 4, fills the bar. The
                        ' progress bar instead steps once per non-blank script up to Count.
                        barProgress.Maximum = scripts.Count - 1
                        barProgress.Minimum = 0
                        barProgress.PercentView = percentView
                        barItem.EditValue = 0
                        barItem.Caption = caption
                    End If
                    If progress IsNot Nothing Then
                        progress.Properties.Step = 1
                        progress.Properties.PercentView = True
                        progress.Properties.Maximum = scripts.Count
                        progress.Properties.Minimum = 0
                        progress.EditValue = 0
                    End If
                    For i_ = 0 To scripts.Count - 1
                        If scripts(i_).Trim.Length > 0 Then
                            If barItem IsNot Nothing Then
                                ' Refresh repaints the bar item before the statement runs.
                                barItem.EditValue = i_
                                barItem.Refresh()
                            End If
                            Try
                                sqlCmd_.CommandText = scripts(i_)
                                sqlCmd_.ExecuteNonQuery()
                            Catch ex1_ As Exception
                                sqlTrans_.Rollback()
                                SplashScreenManager.CloseForm(False)
                                XtraMessageBox.Show(CallerVerifier.GetString2(-1144519277) & ex1_.Message.ToString & CallerVerifier.GetString2(-1144108132) & i_.ToString & CallerVerifier.GetString2(-1144031885) & scripts(i_), CallerVerifier.GetString2(-1144101147))
                                Return False
                            End Try
                            If progress IsNot Nothing Then
                                progress.PerformStep()
                                progress.Update()
                            End If
                            Application.DoEvents()
                        End If
                    Next
                    If confirm Then
                        SplashScreenManager.CloseForm(False)
                        ' Only a Yes answer proceeds to Commit; No or Cancel rolls back, and the
                        ' default button is the second one, No.
                        If Not XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144140975)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                            sqlTrans_.Rollback()
                            SplashScreenManager.CloseForm(False)
                            Return False
                        End If
                    End If
                    sqlTrans_.Commit()
                    If noticeMode = 1 Then
                        GridHelper.ShowWarningNotice(String.Empty)
                    ElseIf noticeMode = 2 Then
                        GridHelper.ShowAlert(form, CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144140556)), TranslationModule.Translate(CallerVerifier.GetString2(-1144519313)), ImageResources.BitmapResource005())
                    ElseIf noticeMode = 3 Then
                        GridHelper.ShowAlert(form, CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144140556)), TranslationModule.Translate(CallerVerifier.GetString2(-1144140646)), ImageResources.GetBitmap1143())
                    Else
                        GridHelper.ShowAlert(form, CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144140556)), noticeText, ImageResources.GetBitmap1143())
                    End If
                    Return True
                Catch ex2_ As Exception
                    sqlTrans_.Rollback()
                    SplashScreenManager.CloseForm(False)
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144519356) & ex2_.Message.ToString, 10000)
                    Return False
                Finally
                    If barItem IsNot Nothing Then barItem.Visibility = BarItemVisibility.Never
                    ' Closing in the Finally covers commit, rollback and early return alike, so
                    ' the shared SqlClient connection is always left closed.
                    sqlConn_.Close()
                End Try
            End If
            ' Reached only when DataAccess.IsDirty is not set, since every path through the
            ' SqlClient block returns.
            oleConn_ = New OleDbConnection
            oleCmd_ = New OleDbCommand
            oleConn_ = SharedConnection
            If oleConn_.State = ConnectionState.Closed Then oleConn_.Open()
            oleTrans_ = oleConn_.BeginTransaction
            oleCmd_.Connection = oleConn_
            oleCmd_.Transaction = oleTrans_
            oleCmd_.CommandTimeout = timeout
            Try
                If barItem IsNot Nothing Then
                    barItem.Visibility = BarItemVisibility.Always
                    barProgress.Maximum = scripts.Count - 1
                    barProgress.Minimum = 0
                    barProgress.PercentView = percentView
                    barItem.EditValue = 0
                    barItem.Caption = caption
                End If
                If progress IsNot Nothing Then
                    progress.Properties.Step = 1
                    progress.Properties.PercentView = True
                    progress.Properties.Maximum = scripts.Count
                    progress.Properties.Minimum = 0
                    progress.EditValue = 0
                End If
                For j_ = 0 To scripts.Count - 1
                    If scripts(j_).Trim.Length > 0 Then
                        If barItem IsNot Nothing Then
                            barItem.EditValue = j_
                            barItem.Refresh()
                        End If
                        Try
                            ' The inner Catch handles every exception from the statement, so the
                            ' outer Catch runs only if that handler itself throws.
                            Try
                                oleCmd_.CommandText = scripts(j_)
                                oleCmd_.ExecuteNonQuery()
                            Catch ex3_ As Exception
                                oleTrans_.Rollback()
                                SplashScreenManager.CloseForm(False)
                                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144519343) & ex3_.Message.ToString, 10000)
                                Return False
                            End Try
                        Catch ex4_ As Exception
                            oleTrans_.Rollback()
                            SplashScreenManager.CloseForm(False)
                            XtraMessageBox.Show(CallerVerifier.GetString2(-1144519277) & ex4_.Message.ToString & CallerVerifier.GetString2(-1144108132) & j_.ToString & CallerVerifier.GetString2(-1144031885) & scripts(j_), CallerVerifier.GetString2(-1144101147))
                            Return False
                        End Try
                        If progress IsNot Nothing Then
                            progress.PerformStep()
                            progress.Update()
                        End If
                        Application.DoEvents()
                    End If
                Next
                If confirm Then
                    SplashScreenManager.CloseForm(False)
                    If Not XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144140975)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                        oleTrans_.Rollback()
                        SplashScreenManager.CloseForm(False)
                        Return False
                    End If
                End If
                oleTrans_.Commit()
                If noticeMode = 1 Then
                    GridHelper.ShowWarningNotice(String.Empty)
                ElseIf noticeMode = 2 Then
                    GridHelper.ShowAlert(form, CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144140556)), TranslationModule.Translate(CallerVerifier.GetString2(-1144519313)), ImageResources.BitmapResource005())
                ElseIf noticeMode = 3 Then
                    GridHelper.ShowAlert(form, CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144140556)), TranslationModule.Translate(CallerVerifier.GetString2(-1144140646)), ImageResources.GetBitmap1143())
                Else
                    GridHelper.ShowAlert(form, CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144140556)), noticeText, ImageResources.GetBitmap1143())
                End If
                Return True
            Catch ex5_ As Exception
                oleTrans_.Rollback()
                SplashScreenManager.CloseForm(False)
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144075744) & ex5_.Message.ToString, 10000)
                Return False
            Finally
                If barItem IsNot Nothing Then barItem.Visibility = BarItemVisibility.Never
                oleConn_.Close()
            End Try
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144519379) & ex.Message.ToString, 10000)
            Return False
        Finally
            SplashScreenManager.CloseForm(False)
            SetControlsEnabled(True)
        End Try
    End Function

    ''' <summary>
    ''' Same transaction, progress and confirmation flow as RunScriptsWithProgressAndSql, except
    ''' that a failing statement is ignored and the loop goes on to Commit. noticeMode values other
    ''' than 1, 2 and 3 show nothing after the commit.
    ''' </summary>
    Public Shared Function RunScriptsWithBarItem(ByVal form As XtraForm, ByVal scripts As List(Of String), ByVal timeout As Integer, ByVal progress As ProgressBarControl, ByVal noticeMode As Byte, ByVal confirm As Boolean, ByVal barItem As BarEditItem, ByVal caption As String, ByVal barProgress As RepositoryItemProgressBar, ByVal percentView As Boolean) As Boolean
        Try
            SetControlsEnabled(False)
            If Not CheckNotLocked() Then Return False
            If scripts.Count = 0 Then Return False
            SplashScreenManager.ShowForm(form, GetType(WaitForm), True, True, False)
            Dim sqlConn_ As SqlClient.SqlConnection
            Dim i_ As Integer
            Dim oleConn_ As OleDbConnection
            Dim j_ As Integer
            Dim sqlCmd_ As SqlClient.SqlCommand
            Dim oleCmd_ As OleDbCommand
            Dim sqlTrans_ As SqlClient.SqlTransaction
            Dim oleTrans_ As OleDbTransaction
            If DataAccess.IsDirty Then
                sqlConn_ = New SqlClient.SqlConnection
                sqlCmd_ = New SqlClient.SqlCommand
                sqlConn_ = DataAccess.Connection
                If sqlConn_.State = ConnectionState.Closed Then sqlConn_.Open()
                sqlTrans_ = sqlConn_.BeginTransaction
                sqlCmd_.Connection = sqlConn_
                sqlCmd_.Transaction = sqlTrans_
                sqlCmd_.CommandTimeout = timeout
                Try
                    If barItem IsNot Nothing Then
                        barItem.Visibility = BarItemVisibility.Always
                        barProgress.Maximum = scripts.Count - 1
                        barProgress.Minimum = 0
                        barProgress.PercentView = percentView
                        barItem.EditValue = 0
                        barItem.Caption = caption
                    End If
                    If progress IsNot Nothing Then
                        progress.Properties.Step = 1
                        progress.Properties.PercentView = True
                        progress.Properties.Maximum = scripts.Count
                        progress.Properties.Minimum = 0
                        progress.EditValue = 0
                    End If
                    For i_ = 0 To scripts.Count - 1
                        If scripts(i_).Trim.Length > 0 Then
                            If barItem IsNot Nothing Then
                                barItem.EditValue = i_
                                barItem.Refresh()
                            End If
                            sqlCmd_.CommandText = scripts(i_)
                            Try
                                ' Errors from each statement are discarded here, so one failure
                                ' neither stops the loop nor rolls back.
                                sqlCmd_.ExecuteNonQuery()
                            Catch
                            End Try
                            If progress IsNot Nothing Then
                                progress.PerformStep()
                                progress.Update()
                            End If
                            Application.DoEvents()
                        End If
                    Next
                    If confirm Then
                        SplashScreenManager.CloseForm(False)
                        If Not XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144140975)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                            sqlTrans_.Rollback()
                            SplashScreenManager.CloseForm(False)
                            Return False
                        End If
                    End If
                    sqlTrans_.Commit()
                    If noticeMode = 1 Then
                        GridHelper.ShowWarningNotice(String.Empty)
                    ElseIf noticeMode = 2 Then
                        GridHelper.ShowAlert(form, CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144140556)), TranslationModule.Translate(CallerVerifier.GetString2(-1144519313)), ImageResources.BitmapResource005())
                    ElseIf noticeMode = 3 Then
                        GridHelper.ShowAlert(form, CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144140556)), TranslationModule.Translate(CallerVerifier.GetString2(-1144140646)), ImageResources.GetBitmap1143())
                    End If
                    Return True
                Catch ex1_ As Exception
                    sqlTrans_.Rollback()
                    SplashScreenManager.CloseForm(False)
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144519366) & ex1_.Message.ToString, 10000)
                    Return False
                Finally
                    If barItem IsNot Nothing Then barItem.Visibility = BarItemVisibility.Never
                    sqlConn_.Close()
                End Try
            End If
            oleConn_ = New OleDbConnection
            oleCmd_ = New OleDbCommand
            oleConn_ = SharedConnection
            If oleConn_.State = ConnectionState.Closed Then oleConn_.Open()
            oleTrans_ = oleConn_.BeginTransaction
            oleCmd_.Connection = oleConn_
            oleCmd_.Transaction = oleTrans_
            oleCmd_.CommandTimeout = timeout
            Try
                If barItem IsNot Nothing Then
                    barItem.Visibility = BarItemVisibility.Always
                    barProgress.Maximum = scripts.Count - 1
                    barProgress.Minimum = 0
                    barProgress.PercentView = percentView
                    barItem.EditValue = 0
                    barItem.Caption = caption
                End If
                If progress IsNot Nothing Then
                    progress.Properties.Step = 1
                    progress.Properties.PercentView = True
                    progress.Properties.Maximum = scripts.Count
                    progress.Properties.Minimum = 0
                    progress.EditValue = 0
                End If
                For j_ = 0 To scripts.Count - 1
                    If scripts(j_).Trim.Length > 0 Then
                        If barItem IsNot Nothing Then
                            barItem.EditValue = j_
                            barItem.Refresh()
                        End If
                        oleCmd_.CommandText = scripts(j_)
                        Try
                            oleCmd_.ExecuteNonQuery()
                        Catch
                        End Try
                        If progress IsNot Nothing Then
                            progress.PerformStep()
                            progress.Update()
                        End If
                        Application.DoEvents()
                    End If
                Next
                If confirm Then
                    SplashScreenManager.CloseForm(False)
                    If Not XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144140975)), TranslationModule.Translate(CallerVerifier.GetString2(-1144162411)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                        oleTrans_.Rollback()
                        SplashScreenManager.CloseForm(False)
                        Return False
                    End If
                End If
                oleTrans_.Commit()
                If noticeMode = 1 Then
                    GridHelper.ShowWarningNotice(String.Empty)
                ElseIf noticeMode = 2 Then
                    GridHelper.ShowAlert(form, CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144140556)), TranslationModule.Translate(CallerVerifier.GetString2(-1144519313)), ImageResources.BitmapResource005())
                ElseIf noticeMode = 3 Then
                    GridHelper.ShowAlert(form, CInt(FormLauncher.MaxTextLength), 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144140556)), TranslationModule.Translate(CallerVerifier.GetString2(-1144140646)), ImageResources.GetBitmap1143())
                End If
                Return True
            Catch ex2_ As Exception
                oleTrans_.Rollback()
                SplashScreenManager.CloseForm(False)
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex2_.Message.ToString, 10000)
                Return False
            Finally
                If barItem IsNot Nothing Then barItem.Visibility = BarItemVisibility.Never
                oleConn_.Close()
            End Try
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061408) & ex.Message.ToString, 10000)
            Return False
        Finally
            SplashScreenManager.CloseForm(False)
            SetControlsEnabled(True)
        End Try
    End Function

    ''' <summary>
    ''' Returns False after an error box when LicenseManager.IsActivated is True, and True
    ''' otherwise. The script and batch runners stop when it returns False.
    ''' </summary>
    Public Shared Function CheckNotLocked() As Boolean
        If LicenseManager.IsActivated Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144519369)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            Return True
        End If
    End Function

    Public Shared Function ExecuteSqlBatch(ByVal form As XtraForm, ByVal sql As String, ByVal returnIdentity As Boolean, ByVal scripts As List(Of String), ByVal id As Integer, ByVal barItem As BarEditItem, ByVal caption As String, ByVal barProgress As RepositoryItemProgressBar, ByVal percentView As Boolean) As Integer
        SetControlsEnabled(False)
        Dim cmd_ As OleDbCommand
        Dim i_ As Integer
        If Not CheckNotLocked() Then
            Return 0
        ElseIf DataAccess.IsDirty Then
            ' With DataAccess.IsDirty set, DataAccess.ExecuteBatchWithProgress receives every
            ' argument along with the SqlClient connection.
            Return DataAccess.ExecuteBatchWithProgress(DataAccess.Connection, form, sql, returnIdentity, scripts, id, barItem, caption, barProgress, percentView)
        Else
            Dim trans_ As OleDbTransaction
            Dim conn_ As New OleDbConnection
            cmd_ = New OleDbCommand
            trans_ = Nothing
            Try
                conn_ = SharedConnection
                EnsureOpen(conn_)
                trans_ = conn_.BeginTransaction
                cmd_.Connection = conn_
                cmd_.Transaction = trans_
                Try
                    If sql.Length > 0 Then
                        cmd_.CommandText = sql
                        If returnIdentity Then
                            cmd_.ExecuteScalar()
                            cmd_.CommandText = "SELECT @@identity"
                            ' id is a ByVal copy, so the caller sees the new value only through
                            ' the return value.
                            id = CInt(cmd_.ExecuteScalar())
                        Else
                            cmd_.ExecuteNonQuery()
                        End If
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144519139)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return 0
                    End If
                    If barItem IsNot Nothing Then
                        barItem.Visibility = BarItemVisibility.Always
                        barProgress.Maximum = scripts.Count - 1
                        barProgress.Minimum = 0
                        barProgress.PercentView = percentView
                        barItem.EditValue = 0
                        barItem.Caption = caption
                    End If
                    ' Commit sits inside this test, so scripts run and the transaction commits
                    ' only when id is above 0.
                    If id > 0 Then
                        For i_ = 0 To scripts.Count - 1
                            If scripts(i_).Trim.Length > 0 Then
                                If barItem IsNot Nothing Then
                                    barItem.EditValue = i_
                                    barItem.Refresh()
                                End If
                                If returnIdentity Then scripts(i_) = scripts(i_).Replace(CallerVerifier.GetString2(-1144518802), id.ToString)
                                cmd_.CommandText = scripts(i_)
                                cmd_.ExecuteNonQuery()
                            End If
                        Next
                        trans_.Commit()
                    End If
                    If DataAccess.SettingsKey.GetValue("PokazInformacje", False) = 1 Then GridHelper.ShowWarningNotice(String.Empty)
                    Return id
                Catch ex1_ As Exception
                    trans_.Rollback()
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1144518791) & ex1_.Message.ToString & CallerVerifier.GetString2(-1144108132) & cmd_.CommandText)
                    id = 0
                    Return 0
                Finally
                    ' SharedConnection is closed on every path once the transaction has started.
                    conn_.Close()
                End Try
            Catch ex As Exception
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144518791) & ex.Message.ToString)
                Return 0
            Finally
                If barItem IsNot Nothing Then barItem.Visibility = BarItemVisibility.Never
                If trans_ IsNot Nothing Then trans_.Dispose()
                trans_ = Nothing
                SetControlsEnabled(True)
            End Try
        End If
    End Function

    Public Shared Function ExecuteSqlBatchFromTable(ByVal form As XtraForm, ByVal sql As String, ByVal returnIdentity As Boolean, ByVal scripts As List(Of String), ByVal id As Integer, ByVal detailScripts As DataTable, ByVal barItem As BarEditItem, ByVal caption As String, ByVal barProgress As RepositoryItemProgressBar, ByVal percentView As Boolean) As Integer
        SetControlsEnabled(False)
        Dim cmd_ As OleDbCommand
        Dim i_ As Integer
        If Not CheckNotLocked() Then
            Return 0
        ElseIf DataAccess.IsDirty Then
            Return DataAccess.ExecuteBatchWithDataTable(DataAccess.Connection, form, sql, returnIdentity, scripts, id, detailScripts)
        Else
            Dim trans_ As OleDbTransaction
            Dim conn_ As New OleDbConnection
            cmd_ = New OleDbCommand
            trans_ = Nothing
            Dim sqlText_ As String
            Dim row_ As DataRow
            Try
                conn_ = SharedConnection
                EnsureOpen(conn_)
                trans_ = conn_.BeginTransaction
                cmd_.Connection = conn_
                cmd_.Transaction = trans_
                Try
                    If sql.Length > 0 Then
                        cmd_.CommandText = sql
                        If returnIdentity Then
                            cmd_.ExecuteScalar()
                            cmd_.CommandText = "SELECT @@identity"
                            id = CInt(cmd_.ExecuteScalar())
                        Else
                            cmd_.ExecuteNonQuery()
                        End If
                    Else
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144519139)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return 0
                    End If
                    If barItem IsNot Nothing Then
                        barItem.Visibility = BarItemVisibility.Always
                        barProgress.Maximum = scripts.Count - 1
                        barProgress.Minimum = 0
                        barProgress.PercentView = percentView
                        barItem.EditValue = 0
                        barItem.Caption = caption
                    End If
                    If id > 0 Then
                        For i_ = 0 To scripts.Count - 1
                            If scripts(i_).Trim.Length > 0 Then
                                If barItem IsNot Nothing Then
                                    barItem.EditValue = i_
                                    barItem.Refresh()
                                End If
                                If returnIdentity Then scripts(i_) = scripts(i_).Replace(CallerVerifier.GetString2(-1144518802), id.ToString)
                                cmd_.CommandText = scripts(i_)
                                cmd_.ExecuteNonQuery()
                                cmd_.CommandText = "SELECT @@identity"
                                ' Read on the same connection right after the script, so it is the
                                ' identity that script produced.
                                Dim childId_ As Integer = CInt(cmd_.ExecuteScalar())
                                For Each row_ In detailScripts.Rows
                                    ' The index column is compared with i_ through late binding,
                                    ' so it may hold a number or numeric text.
                                    If row_(CallerVerifier.GetString2(-1144518795)) = i_ And returnIdentity Then
                                        sqlText_ = CStr(row_(CallerVerifier.GetString2(-1144518844)))
                                        sqlText_ = sqlText_.Replace(CallerVerifier.GetString2(-1144518802), childId_.ToString)
                                        cmd_.CommandText = sqlText_
                                        cmd_.ExecuteNonQuery()
                                    End If
                                Next
                            End If
                        Next
                        trans_.Commit()
                    End If
                    If DataAccess.SettingsKey.GetValue("PokazInformacje", False) = 1 Then GridHelper.ShowWarningNotice(String.Empty)
                    Return id
                Catch ex1_ As Exception
                    trans_.Rollback()
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1144518827) & ex1_.Message.ToString)
                    id = 0
                    Return 0
                Finally
                    conn_.Close()
                End Try
            Catch ex As Exception
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144518827) & ex.Message.ToString)
                Return 0
            Finally
                If barItem IsNot Nothing Then barItem.Visibility = BarItemVisibility.Never
                If trans_ IsNot Nothing Then trans_.Dispose()
                trans_ = Nothing
                SetControlsEnabled(True)
            End Try
        End If
    End Function

    ''' <summary>
    ''' Binds grid to the DefaultView of FillDataTable's result under a fixed table name, or lets
    ''' DataAccess.BindGridFromConnection do the binding. Empty sql does nothing, and failures,
    ''' including a Nothing table, produce no message.
    ''' </summary>
    Public Shared Sub BindGridFromCode(ByVal grid As GridControl, ByVal sql As String)
        Try
            If sql = String.Empty Then Return
            If DataAccess.IsDirty Then
                DataAccess.BindGridFromConnection(grid, sql)
            Else
                grid.DataSource = FillDataTable(sql, CallerVerifier.GetString2(-1144031639)).DefaultView
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Instance method that always reads through SqlClient on DataAccess.ConnectionString2,
    ''' whatever DataAccess.IsDirty says. An empty result clears the grid's data source, and
    ''' failures produce no message.
    ''' </summary>
    Public Sub BindGridFromSqlReader(ByVal grid As GridControl, ByVal sql As String)
        Try
            Dim reader_ As SqlClient.SqlDataReader
            Dim dt_ As New DataTable
            reader_ = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString2, sql, True)
            If reader_.HasRows Then
                dt_.Load(reader_)
                grid.DataSource = dt_
            Else
                grid.DataSource = Nothing
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds statement text from an editor form's controls: a fixed opening text, the table name
    ''' and a column list, then a separator text and one value per column, then a closing text. The
    ''' fixed texts come from CallerVerifier.GetString2. Index k ties columns.Fields, Sorts, Widths
    ''' and Alignments to controls(k), so the lists must be built in the same order, as
    ''' GetTableSchema does. A non-numeric value in a numeric column shows a message and returns an
    ''' empty string, as does any failure.
    ''' </summary>
    Public Shared Function BuildSaveSql(ByVal form As XtraForm, ByVal tableName As String, ByVal keyField As String, ByVal columns As ProcessingState.ColumnLists, ByVal controls As List(Of Control), ByVal extraFields As List(Of String), ByVal extraValues As List(Of String), ByVal nullableFields As String, ByVal dateTimeFields As String) As Object
        Dim sql_ As String
        Dim k_ As Integer
        Dim control_ As Control
        Dim typeName_ As String
        Dim i_ As Integer
        Try
            If DataAccess.IsDirty Then
                Return DataAccess.BuildFilterString(form, tableName, keyField, columns, controls, extraFields, extraValues, nullableFields, dateTimeFields)
            End If
            sql_ = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716)
            Dim lookUp_ As LookUpEdit
            Dim searchLookUp_ As SearchLookUpEdit
            Dim gridLookUp_ As GridLookUpEdit
            Dim combo_ As ComboBoxEdit
            Dim j_ As Integer
            Dim n_ As Integer
            Dim textEdit_ As TextEdit
            Dim checkEdit_ As CheckEdit
            Dim dateEdit_ As DateEdit
            Dim timeEdit_ As TimeEdit
            For i_ = 0 To columns.Fields.Count - 1
                ' The key field and columns with no control are skipped here and in the value
                ' loop, keeping names and values aligned. This loop runs over columns.Fields and
                ' the value loop over controls, so both need the same count.
                If Not columns.Fields(i_) = keyField And controls(i_) IsNot Nothing Then sql_ = sql_ & FormLauncher.EnsureBracketed(CStr(columns.Fields(i_))) & ","
            Next
            ' extraFields and extraValues add name and value pairs that do not come from controls,
            ' so they must match in count and order.
            If extraFields IsNot Nothing Then
                For j_ = 0 To extraFields.Count - 1
                    sql_ = sql_ & extraFields(j_) & ","
                Next
            End If
            ' Drops the trailing comma left by the last appended name.
            sql_ = sql_.Remove(sql_.Length - 1, 1)
            sql_ &= CallerVerifier.GetString2(-1144506396)
            For k_ = 0 To controls.Count - 1
                If Not columns.Fields(k_) = keyField Then
                    control_ = controls(k_)
                    If control_ Is Nothing Then
                        Continue For
                    End If
                    typeName_ = control_.GetType.Name
                    ' The control's runtime type name picks the conversion. The first group of
                    ' five names is cast to TextEdit, and each later branch handles one editor
                    ' type.
                    If typeName_ = CallerVerifier.GetString2(-1144134014) Or typeName_ = CallerVerifier.GetString2(-1144134073) Or typeName_ = CallerVerifier.GetString2(-1144134064) Or typeName_ = CallerVerifier.GetString2(-1144134111) Or typeName_ = CallerVerifier.GetString2(-1144134096) Then
                        ' Numeric columns whose Sorts entry matches this set of three type texts,
                        ' the same texts GetTypeCategory maps to 3. Empty text takes one of two
                        ' empty-value texts, depending on whether the Widths entry is empty. Other
                        ' text must pass IsNumeric and is written with
                        ' AppHelper.NormalizeDecimalPoint.
                        If columns.Sorts(k_) = CallerVerifier.GetString2(-1144506422) Or columns.Sorts(k_) = CallerVerifier.GetString2(-1144506427) Or columns.Sorts(k_) = CallerVerifier.GetString2(-1144506416) Then
                            textEdit_ = CType(controls(k_), TextEdit)
                            If control_.Text.Length = 0 Then
                                If columns.Widths(k_).ToString.Length = 0 Then
                                    sql_ &= CallerVerifier.GetString2(-1144506462)
                                Else
                                    sql_ &= CallerVerifier.GetString2(-1144506517)
                                End If
                            Else
                                If Not IsNumeric(control_.Text) Then
                                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144518879)), "KONTR_" & columns.Alignments(k_).ToString & CallerVerifier.GetString2(-1144506579) & control_.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return String.Empty
                                End If
                                sql_ = sql_ & AppHelper.NormalizeDecimalPoint(textEdit_.EditValue.ToString) & ","
                            End If
                        ElseIf columns.Sorts(k_) = CallerVerifier.GetString2(-1144506439) Or columns.Sorts(k_) = CallerVerifier.GetString2(-1144506442) Or columns.Sorts(k_) = CallerVerifier.GetString2(-1144506494) Or columns.Sorts(k_) = CallerVerifier.GetString2(-1144506466) Then
                            If control_.Text.Length = 0 Then
                                sql_ &= CallerVerifier.GetString2(-1144506517)
                            Else
                                If Not IsNumeric(control_.Text) Then
                                    XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144518879)), "KONTR_" & columns.Alignments(k_).ToString & CallerVerifier.GetString2(-1144506579) & control_.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    Return String.Empty
                                End If
                                sql_ = sql_ & NumericLiteral(control_.Text) & ","
                            End If
                        ElseIf control_.Text.Length = 0 Then
                            If columns.Widths(k_) = CallerVerifier.GetString2(-1144129202) Or nullableFields.Contains(columns.Fields(k_) & CallerVerifier.GetString2(-1144028248)) Then
                                sql_ &= CallerVerifier.GetString2(-1144506517)
                            Else
                                sql_ &= CallerVerifier.GetString2(-1144506535)
                            End If
                        Else
                            sql_ = sql_ & CallerVerifier.GetString2(-1144101247) & control_.Text.Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144016215)
                        End If
                    ElseIf typeName_ = CallerVerifier.GetString2(-1144134046) Then
                        checkEdit_ = CType(controls(k_), CheckEdit)
                        ' A check box writes 1 when checked and 0 otherwise.
                        sql_ = sql_ & CStr(IIf(checkEdit_.Checked, 1, 0)) & ","
                    ElseIf typeName_ = CallerVerifier.GetString2(-1144134143) Then
                        dateEdit_ = CType(controls(k_), DateEdit)
                        ' An empty date writes the empty-value text. dateTimeFields is searched
                        ' with Contains, so a field name A also counts when only AB is listed;
                        ' such fields go through ReformatDateTimeString, and the others through
                        ' SwapDayMonthFormat.
                        If AppHelper.IsNullOrEmptyValue(dateEdit_.EditValue) Then
                            sql_ &= CallerVerifier.GetString2(-1144506517)
                        ElseIf dateTimeFields.Contains(CStr(columns.Fields(k_))) Then
                            sql_ = sql_ & CallerVerifier.GetString2(-1144074046) & AppHelper.ReformatDateTimeString(control_.Text) & CallerVerifier.GetString2(-1144506512)
                        Else
                            sql_ = sql_ & CallerVerifier.GetString2(-1144074046) & AppHelper.SwapDayMonthFormat(control_.Text) & CallerVerifier.GetString2(-1144506512)
                        End If
                    ElseIf typeName_ = CallerVerifier.GetString2(-1144134126) Then
                        timeEdit_ = CType(controls(k_), TimeEdit)
                        sql_ = sql_ & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(timeEdit_.Text) & CallerVerifier.GetString2(-1144016215)
                    ElseIf typeName_ = CallerVerifier.GetString2(-1144133997) Then
                        ' Lookup-style editors share one rule: an empty EditValue writes the
                        ' empty-value text, a column of GetTypeCategory 2 writes the value through
                        ' NumericLiteral, and anything else is quoted with AppHelper.EscapeQuotes.
                        lookUp_ = CType(controls(k_), LookUpEdit)
                        If AppHelper.IsNullOrEmptyValue(lookUp_.EditValue) Then
                            sql_ &= CallerVerifier.GetString2(-1144506517)
                        ElseIf GetTypeCategory(CStr(columns.Sorts(k_))) = 2 Then
                            If lookUp_.EditValue.ToString.Length = 0 Then
                                sql_ &= CallerVerifier.GetString2(-1144506517)
                            Else
                                sql_ += NumericLiteral(lookUp_.EditValue) & ","
                            End If
                        Else
                            sql_ = sql_ & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(CStr(lookUp_.EditValue)) & CallerVerifier.GetString2(-1144016215)
                        End If
                    ElseIf typeName_ = CallerVerifier.GetString2(-1144133641) Then
                        searchLookUp_ = CType(controls(k_), SearchLookUpEdit)
                        If AppHelper.IsNullOrEmptyValue(searchLookUp_.EditValue) Then
                            sql_ &= CallerVerifier.GetString2(-1144506517)
                        ElseIf GetTypeCategory(CStr(columns.Sorts(k_))) = 2 Then
                            If searchLookUp_.EditValue.ToString.Length = 0 Then
                                sql_ &= CallerVerifier.GetString2(-1144506517)
                            Else
                                sql_ += NumericLiteral(searchLookUp_.EditValue) & ","
                            End If
                        Else
                            sql_ = sql_ & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(CStr(searchLookUp_.EditValue)) & CallerVerifier.GetString2(-1144016215)
                        End If
                    ElseIf typeName_ = CallerVerifier.GetString2(-1144134030) Then
                        combo_ = CType(controls(k_), ComboBoxEdit)
                        If AppHelper.IsNullOrEmptyValue(combo_.EditValue) Then
                            sql_ &= CallerVerifier.GetString2(-1144506517)
                        ElseIf GetTypeCategory(CStr(columns.Sorts(k_))) = 2 Then
                            If combo_.EditValue.ToString.Length = 0 Then
                                sql_ &= CallerVerifier.GetString2(-1144506517)
                            Else
                                sql_ += NumericLiteral(combo_.EditValue) & ","
                            End If
                        Else
                            sql_ = sql_ & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(CStr(combo_.EditValue)) & CallerVerifier.GetString2(-1144016215)
                        End If
                    ElseIf typeName_ = CallerVerifier.GetString2(-1144133672) Then
                        ' GridLookUpEdit decides by IsNumeric on the value itself rather than on
                        ' the column type, so a numeric-looking code in a text column is written
                        ' unquoted.
                        gridLookUp_ = CType(controls(k_), GridLookUpEdit)
                        If AppHelper.IsNullOrEmptyValue(gridLookUp_.EditValue) Then
                            sql_ &= CallerVerifier.GetString2(-1144506517)
                        ElseIf IsNumeric(gridLookUp_.EditValue) Then
                            sql_ += NumericLiteral(gridLookUp_.EditValue) & ","
                        Else
                            sql_ = sql_ & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(CStr(gridLookUp_.EditValue)) & CallerVerifier.GetString2(-1144016215)
                        End If
                    End If
                End If
            Next
            If extraValues IsNot Nothing Then
                For n_ = 0 To extraValues.Count - 1
                    sql_ = sql_ & extraValues(n_) & ","
                Next
            End If
            ' Removes the comma after the last value before the closing text is added.
            sql_ = sql_.Remove(sql_.Length - 1, 1)
            sql_ &= CallerVerifier.GetString2(-1144253922)
            Return sql_
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Maps a lowered type name from a Sorts entry to a category from 1 to 5 by comparing it with
    ''' fixed texts from CallerVerifier.GetString2. A name matching none of them falls through every
    ''' test and returns 0, the Byte default, while a failure returns 1. BuildSaveSql and
    ''' BuildUpdateSql write category 2 as a NumericLiteral and category 3 through
    ''' AppHelper.NormalizeDecimalPoint.
    ''' </summary>
    Private Shared Function GetTypeCategory(ByVal typeName As String) As Byte
        Try
            If typeName = CallerVerifier.GetString2(-1144507004) Or typeName = CallerVerifier.GetString2(-1144518590) Then
                Return 1
            End If
            If typeName = CallerVerifier.GetString2(-1144506442) Or typeName = CallerVerifier.GetString2(-1144506494) Or typeName = CallerVerifier.GetString2(-1144506466) Or typeName = CallerVerifier.GetString2(-1144518561) Then
                Return 2
            End If
            If typeName = CallerVerifier.GetString2(-1144506422) Or typeName = CallerVerifier.GetString2(-1144506427) Or typeName = CallerVerifier.GetString2(-1144506416) Then
                Return 3
            End If
            If typeName = CallerVerifier.GetString2(-1144506545) Then
                Return 4
            End If
            If typeName = CallerVerifier.GetString2(-1144506521) Then
                Return 5
            End If
        Catch
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' Formats a value as an invariant-culture decimal, so the decimal separator is always a dot:
    ''' under a culture with a comma separator, the text 1,5 parses as 1.5 and is written 1.5. Text
    ''' that is not a number throws a FormatException, which the callers' Catch turns into an empty
    ''' statement.
    ''' </summary>
    Private Shared Function NumericLiteral(ByVal value As Object) As String
        Return Convert.ToDecimal(value).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The record save statement (BuildUpdateSql) under the names some editors use.
    ''' </summary>
    Public Shared Function BuildConfigSaveSql(ByVal form As XtraForm, ByVal tableName As String, ByVal keyField As String, ByVal columns As ProcessingState.ColumnLists, ByVal controls As List(Of Control), ByVal keyValue As Integer, ByVal oldValues As List(Of String), ByVal newValues As List(Of String), ByVal nullableFields As String, ByVal valuesOnly As Boolean, ByVal dateTimeFields As String) As Object
        Return BuildUpdateSql(form, tableName, keyField, columns, controls, keyValue, oldValues, newValues, nullableFields, valuesOnly, dateTimeFields)
    End Function

    ''' <summary>
    ''' Forwards every argument unchanged to BuildUpdateSql, so it yields the same statement text.
    ''' </summary>
    Public Shared Function BuildEditSql(ByVal form As XtraForm, ByVal tableName As String, ByVal keyField As String, ByVal columns As ProcessingState.ColumnLists, ByVal controls As List(Of Control), ByVal keyValue As Integer, ByVal oldValues As List(Of String), ByVal newValues As List(Of String), ByVal nullableFields As String, ByVal valuesOnly As Boolean, ByVal dateTimeFields As String) As Object
        Return BuildUpdateSql(form, tableName, keyField, columns, controls, keyValue, oldValues, newValues, nullableFields, valuesOnly, dateTimeFields)
    End Function

    ''' <summary>
    ''' Forwards every argument unchanged to BuildUpdateSql; its text is the same as BuildEditSql's.
    ''' </summary>
    Public Shared Function BuildInsertSql(ByVal form As XtraForm, ByVal tableName As String, ByVal keyField As String, ByVal columns As ProcessingState.ColumnLists, ByVal controls As List(Of Control), ByVal keyValue As Integer, ByVal oldValues As List(Of String), ByVal newValues As List(Of String), ByVal nullableFields As String, ByVal valuesOnly As Boolean, ByVal dateTimeFields As String) As Object
        Return BuildUpdateSql(form, tableName, keyField, columns, controls, keyValue, oldValues, newValues, nullableFields, valuesOnly, dateTimeFields)
    End Function

    ''' <summary>
    ''' amhe also forwards every argument unchanged to BuildUpdateSql.
    ''' </summary>
    Public Shared Function amhe(ByVal form As XtraForm, ByVal tableName As String, ByVal keyField As String, ByVal columns As ProcessingState.ColumnLists, ByVal controls As List(Of Control), ByVal keyValue As Integer, ByVal oldValues As List(Of String), ByVal newValues As List(Of String), ByVal nullableFields As String, ByVal valuesOnly As Boolean, ByVal dateTimeFields As String) As Object
        Return BuildUpdateSql(form, tableName, keyField, columns, controls, keyValue, oldValues, newValues, nullableFields, valuesOnly, dateTimeFields)
    End Function

    ''' <summary>
    ''' Builds assignment text for the changed fields of one record. Field names come from
    ''' FormLauncher.EnsureBracketed, and values are converted by the same control-type rules as in
    ''' BuildSaveSql. A field counts as changed when oldValues is Nothing, when its old and new
    ''' texts differ, or when both equal the marker that FillControlsFromReader and
    ''' FillListFromReader leave for unloaded fields. With valuesOnly set, only the assignment list
    ''' is returned, without the table prefix or the WHERE keyField = keyValue tail. No changed
    ''' field, or any failure, gives an empty string.
    ''' </summary>
    Public Shared Function BuildUpdateSql(ByVal form As XtraForm, ByVal tableName As String, ByVal keyField As String, ByVal columns As ProcessingState.ColumnLists, ByVal controls As List(Of Control), ByVal keyValue As Integer, ByVal oldValues As List(Of String), ByVal newValues As List(Of String), ByVal nullableFields As String, ByVal valuesOnly As Boolean, ByVal dateTimeFields As String) As Object
        Dim sql_ As String
        Dim i_ As Integer
        Dim control_ As Control
        Dim typeName_ As String
        Try
            If DataAccess.IsDirty Then
                Return DataAccess.BuildFilterClause(form, tableName, keyField, columns, controls, keyValue, oldValues, newValues, nullableFields, dateTimeFields)
            End If
            Dim lookUp_ As LookUpEdit
            Dim searchLookUp_ As SearchLookUpEdit
            Dim gridLookUp_ As GridLookUpEdit
            Dim combo_ As ComboBoxEdit
            Dim changed_ As Boolean
            Dim count_ As Short
            Dim compareAll_ As Boolean = False
            count_ = 0
            If oldValues Is Nothing Then compareAll_ = True
            If valuesOnly Then
                sql_ = String.Empty
            Else
                sql_ = CallerVerifier.GetString2(-1144251236) & tableName & CallerVerifier.GetString2(-1144251282)
            End If
            Dim textEdit_ As TextEdit
            Dim checkEdit_ As CheckEdit
            Dim dateEdit_ As DateEdit
            Dim timeEdit_ As TimeEdit
            For i_ = 0 To controls.Count - 1
                If Not columns.Fields(i_) = keyField And controls(i_) IsNot Nothing Then
                    If compareAll_ Then
                        changed_ = True
                    ElseIf oldValues(i_) <> newValues(i_) Or oldValues(i_) = CallerVerifier.GetString2(-1144224437) And newValues(i_) = CallerVerifier.GetString2(-1144224437) Then
                        changed_ = True
                    Else
                        changed_ = False
                    End If
                    If changed_ Then
                        ' count_ decides at the end whether anything is returned; it counts
                        ' changed fields.
                        count_ += 1
                        sql_ = sql_ & FormLauncher.EnsureBracketed(CStr(columns.Fields(i_))) & CallerVerifier.GetString2(-1144506537)
                        control_ = controls(i_)
                        If control_ Is Nothing Then
                            Continue For
                        End If
                        typeName_ = control_.GetType.Name
                        If typeName_ = CallerVerifier.GetString2(-1144134014) Or typeName_ = CallerVerifier.GetString2(-1144134073) Or typeName_ = CallerVerifier.GetString2(-1144134064) Or typeName_ = CallerVerifier.GetString2(-1144134111) Or typeName_ = CallerVerifier.GetString2(-1144134096) Then
                            ' Unlike BuildSaveSql, an empty value of category 3 always writes the
                            ' first empty-value text, without looking at Widths.
                            If GetTypeCategory(CStr(columns.Sorts(i_))) = 3 Then
                                textEdit_ = CType(controls(i_), TextEdit)
                                If control_.Text.Length = 0 Then
                                    sql_ &= CallerVerifier.GetString2(-1144506462)
                                Else
                                    If Not IsNumeric(control_.Text) Then
                                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144518879)), "KONTR_" & columns.Alignments(i_).ToString & CallerVerifier.GetString2(-1144506579) & control_.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Return String.Empty
                                    End If
                                    sql_ = sql_ & AppHelper.NormalizeDecimalPoint(textEdit_.EditValue.ToString) & ","
                                End If
                            ElseIf GetTypeCategory(CStr(columns.Sorts(i_))) = 2 Then
                                If control_.Text.Length = 0 Then
                                    sql_ &= CallerVerifier.GetString2(-1144506517)
                                Else
                                    If Not IsNumeric(control_.Text) Then
                                        XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144518879)), "KONTR_" & columns.Alignments(i_).ToString & CallerVerifier.GetString2(-1144506579) & control_.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Return String.Empty
                                    End If
                                    sql_ = sql_ & NumericLiteral(control_.Text) & ","
                                End If
                            ElseIf control_.Text.Length = 0 Then
                                If columns.Widths(i_) = CallerVerifier.GetString2(-1144129202) Or nullableFields.Contains(columns.Fields(i_) & CallerVerifier.GetString2(-1144028248)) Then
                                    sql_ &= CallerVerifier.GetString2(-1144506517)
                                Else
                                    sql_ &= CallerVerifier.GetString2(-1144506535)
                                End If
                            Else
                                sql_ = sql_ & CallerVerifier.GetString2(-1144101247) & control_.Text.Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144016215)
                            End If
                        ElseIf typeName_ = CallerVerifier.GetString2(-1144134046) Then
                            checkEdit_ = CType(controls(i_), CheckEdit)
                            sql_ = sql_ & CStr(IIf(checkEdit_.Checked, 1, 0)) & ","
                        ElseIf typeName_ = CallerVerifier.GetString2(-1144134143) Then
                            dateEdit_ = CType(controls(i_), DateEdit)
                            If AppHelper.IsNullOrEmptyValue(dateEdit_.EditValue) Then
                                sql_ &= CallerVerifier.GetString2(-1144506517)
                            ElseIf dateTimeFields.Contains(CStr(columns.Fields(i_))) Then
                                sql_ = sql_ & CallerVerifier.GetString2(-1144074046) & AppHelper.ReformatDateTimeString(control_.Text) & CallerVerifier.GetString2(-1144506512)
                            Else
                                sql_ = sql_ & CallerVerifier.GetString2(-1144074046) & AppHelper.SwapDayMonthFormat(control_.Text) & CallerVerifier.GetString2(-1144506512)
                            End If
                        ElseIf typeName_ = CallerVerifier.GetString2(-1144134126) Then
                            timeEdit_ = CType(controls(i_), TimeEdit)
                            sql_ = sql_ & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(timeEdit_.Text) & CallerVerifier.GetString2(-1144016215)
                        ElseIf typeName_ = CallerVerifier.GetString2(-1144133997) Then
                            lookUp_ = CType(controls(i_), LookUpEdit)
                            If AppHelper.IsNullOrEmptyValue(lookUp_.EditValue) Then
                                sql_ &= CallerVerifier.GetString2(-1144506517)
                            ElseIf GetTypeCategory(CStr(columns.Sorts(i_))) = 2 Then
                                If lookUp_.EditValue.ToString.Length = 0 Then
                                    sql_ &= CallerVerifier.GetString2(-1144506517)
                                Else
                                    sql_ += NumericLiteral(lookUp_.EditValue) & ","
                                End If
                            Else
                                sql_ = sql_ & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(CStr(lookUp_.EditValue)) & CallerVerifier.GetString2(-1144016215)
                            End If
                        ElseIf typeName_ = CallerVerifier.GetString2(-1144133641) Then
                            searchLookUp_ = CType(controls(i_), SearchLookUpEdit)
                            If AppHelper.IsNullOrEmptyValue(searchLookUp_.EditValue) Then
                                sql_ &= CallerVerifier.GetString2(-1144506517)
                            ElseIf GetTypeCategory(CStr(columns.Sorts(i_))) = 2 Then
                                If searchLookUp_.EditValue.ToString.Length = 0 Then
                                    sql_ &= CallerVerifier.GetString2(-1144506517)
                                Else
                                    sql_ += NumericLiteral(searchLookUp_.EditValue) & ","
                                End If
                            Else
                                sql_ = sql_ & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(CStr(searchLookUp_.EditValue)) & CallerVerifier.GetString2(-1144016215)
                            End If
                        ElseIf typeName_ = CallerVerifier.GetString2(-1144134030) Then
                            combo_ = CType(controls(i_), ComboBoxEdit)
                            If AppHelper.IsNullOrEmptyValue(combo_.EditValue) Then
                                sql_ &= CallerVerifier.GetString2(-1144506517)
                            ElseIf GetTypeCategory(CStr(columns.Sorts(i_))) = 2 Then
                                If combo_.EditValue.ToString.Length = 0 Then
                                    sql_ &= CallerVerifier.GetString2(-1144506517)
                                Else
                                    sql_ += NumericLiteral(combo_.EditValue) & ","
                                End If
                            Else
                                sql_ = sql_ & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(CStr(combo_.EditValue)) & CallerVerifier.GetString2(-1144016215)
                            End If
                        ElseIf typeName_ = CallerVerifier.GetString2(-1144133672) Then
                            gridLookUp_ = CType(controls(i_), GridLookUpEdit)
                            If AppHelper.IsNullOrEmptyValue(gridLookUp_.EditValue) Then
                                sql_ &= CallerVerifier.GetString2(-1144506517)
                            ElseIf IsNumeric(gridLookUp_.EditValue) Then
                                sql_ += NumericLiteral(gridLookUp_.EditValue) & ","
                            Else
                                sql_ = sql_ & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(CStr(gridLookUp_.EditValue)) & CallerVerifier.GetString2(-1144016215)
                            End If
                        End If
                    End If
                End If
            Next
            If count_ > 0 Then
                ' Drops the trailing comma of the last assignment.
                sql_ = sql_.Remove(sql_.Length - 1, 1)
                ' The key value is appended as a bare integer, so keyField ID with keyValue 42
                ' gives ID = 42 between the fixed texts.
                If Not valuesOnly Then sql_ = sql_ & CallerVerifier.GetString2(-1144251270) & keyField & " = " & CStr(keyValue) & CallerVerifier.GetString2(-1144253922)
                Return sql_
            End If
            Return String.Empty
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns defaultValue for Nothing or DBNull, and Convert.ToInt32 of anything else, so the
    ''' number 12 and the text 12 both give 12. Text that is not a number throws to the caller.
    ''' </summary>
    Public Shared Function ToIntOrDefault(ByVal value As Object, ByVal defaultValue As Integer) As Integer
        If value Is Nothing OrElse IsDBNull(value) Then
            Return defaultValue
        Else
            Return Convert.ToInt32(value)
        End If
    End Function

    ''' <summary>
    ''' Opens a RecordEditorForm2 for tableName as a form owned by owner, passing the lookup editors
    ''' and recordId on, and shows it without blocking. An owned form stays in front of its owner
    ''' and is minimized and closed with it. The host form shows the wait cursor during construction
    ''' and the arrow cursor again in the Finally. Errors produce no message.
    ''' </summary>
    Public Shared Sub OpenLookUpChildForm(ByVal owner As Form, ByVal tableName As String, ByVal keyField As String, ByVal displayField As String, ByVal filter As String, ByVal lookUp As LookUpEdit, ByVal formWidth As Integer, ByVal formHeight As Integer, ByVal caption As String, ByVal repositoryLookUp As RepositoryItemLookUpEdit, ByVal recordId As Integer)
        Try
            AppHost.AppHost.AppHost.Cursor = Cursors.WaitCursor
            Dim form_ As New RecordEditorForm2(keyField, displayField, tableName, formWidth, formHeight, caption, True, True, True, lookUp, filter, repositoryLookUp, recordId)
            owner.AddOwnedForm(form_)
            form_.Show()
        Catch
        Finally
            AppHost.AppHost.AppHost.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as OpenLookUpChildForm, with a RecordEditorForm23 built from recordId and
    ''' selectedId.
    ''' </summary>
    Public Shared Sub OpenLookUpFormSecond(ByVal owner As Form, ByVal tableName As String, ByVal recordId As Integer, ByVal filter As String, ByVal lookUp As LookUpEdit, ByVal formWidth As Integer, ByVal formHeight As Integer, ByVal caption As String, ByVal repositoryLookUp As RepositoryItemLookUpEdit, ByVal selectedId As Integer)
        Try
            AppHost.AppHost.AppHost.Cursor = Cursors.WaitCursor
            Dim form_ As New RecordEditorForm23(recordId, tableName, formWidth, formHeight, caption, True, True, True, lookUp, filter, repositoryLookUp, selectedId)
            owner.AddOwnedForm(form_)
            form_.Show()
        Catch
        Finally
            AppHost.AppHost.AppHost.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, with a SelectionGridForm that works with a ComboBoxEdit instead of a lookup.
    ''' </summary>
    Public Shared Sub OpenComboChildForm(ByVal owner As Form, ByVal tableName As String, ByVal keyField As String, ByVal filter As String, ByVal displayField As String, ByVal caption As String, ByVal combo As ComboBoxEdit, ByVal formWidth As Integer, ByVal formHeight As Integer, ByVal recordId As Integer)
        Try
            AppHost.AppHost.AppHost.Cursor = Cursors.WaitCursor
            Dim form_ As New SelectionGridForm(keyField, displayField, tableName, formWidth, formHeight, caption, True, True, True, combo, filter, recordId)
            owner.AddOwnedForm(form_)
            form_.Show()
        Catch
        Finally
            AppHost.AppHost.AppHost.Cursor = Cursors.Arrow
        End Try
    End Sub

End Class
