' Shared helpers on the DataAccess class that turn DataTable rows into text statements, run
' queries and stored procedures into DataTables and DataSets, bind query results to WinForms list
' and grid controls, and assemble query text from fixed pieces fetched through
' CallerVerifier.GetString2. The three row builders send every cell through FormatColumnValue,
' which picks a format from the column's data type and appends a separator that the builders trim
' from the last value. The IsDirty flag is read in several places: it adds a prefix to some
' formatted values and chooses between the SqlClient and OleDb readers in the list readers.
' Adapter-based methods call ReopenConnection on the shared CommandConnection first, and binding
' helpers read through ConnectionString2. Most failures are caught and turned into Nothing, False
' or an empty string; a few also show a message box or write a row to a log grid.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public NotInheritable Class DataAccess


#Region "Baru"

    ''' <summary>
    ''' Turns each row of table into one text entry, prefix followed by the row's formatted values,
    ''' and appends it to scripts. keyColumn is never written as a column of its own. It appears
    ''' only inside noteColumn's value when that cell holds a marker text: the key is padded to
    ''' padWidth, for example key "42" with padWidth 6 becomes "42" plus four spaces, then joined to
    ''' the note and escaped. count grows by one per row and is ByRef, so it adds up across calls.
    ''' Returns False after logging to logView, if one is given, on any exception.
    ''' </summary>
    Public Shared Function BuildFilteredRows(ByVal table As DataTable, ByVal prefix As String, ByRef scripts As List(Of String), _
                               ByVal logView As GridView, ByRef count As Integer, ByVal resolvePaths As Boolean, ByVal padWidth As Integer, _
                               ByVal noteColumn As String, ByVal keyColumn As String) As Boolean
        Try
            Dim row As DataRow
            Dim values As String
            Dim column As DataColumn = Nothing
            Dim index As Integer

            For Each row In table.Rows
                ' Applied to each row before any of its columns is formatted, so the formatting
                ' below reads the row as that call leaves it.
                FillNullColumnsWithDefaults(row, False)

                values = String.Empty

                For index = 0 To row.Table.Columns.Count - 1
                    column = row.Table.Columns(index)

                    If keyColumn <> column.ColumnName Then
                        ' VB's And does not short-circuit, so all three tests run on every cell.
                        ' The padded form needs a non-empty noteColumn, a positive padWidth and a
                        ' non-empty cell.
                        If noteColumn.Length > 0 And padWidth > 0 And row(index).ToString.Length > 0 Then
                            ' row(keyColumn) is read here, so a keyColumn missing from the table
                            ' throws and the whole call returns False.
                            If column.ColumnName = noteColumn And row(index).ToString.Contains(CallerVerifier.GetString2(-1144140165)) Then
                                values = values & CallerVerifier.GetString2(-1144129864) & _
                                      AppHelper.EscapeQuotes(row(keyColumn).ToString.PadRight(padWidth) & CallerVerifier.GetString2(-1144108132) & row(column.ColumnName).ToString) & _
                                      CallerVerifier.GetString2(-1144016215)
                            Else
                                values = values & FormatColumnValue(row, column, resolvePaths, True)
                            End If
                        Else
                            values = values & FormatColumnValue(row, column, resolvePaths, True)
                        End If
                    End If
                Next

                ' Substring drops the last character, the separator left by the last formatted
                ' value. With zero writable columns values is empty, Substring gets length -1 and
                ' throws, and the catch returns False.
                scripts.Add(prefix & values.Substring(0, values.Length - 1) & CallerVerifier.GetString2(-1144100262))

                count = count + 1
            Next

            Return True
        Catch ex As Exception
            If logView IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(ex.Message.ToString, logView, Nothing, String.Empty, False)
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds one statement per row that names every column explicitly. It has the shape
    ''' insertPrefix, the column list, a fixed separator, valuesKeyword, the value list and a
    ''' closing text. Unlike BuildFilteredRows, no column is skipped. count is ByRef and gains one
    ''' per row. Exceptions are logged to logView when it is not Nothing, and the method returns
    ''' False.
    ''' </summary>
    Public Shared Function BuildNamedValueRows(ByVal table As DataTable, ByVal tableName As String, ByRef scripts As List(Of String), _
                                ByVal logView As GridView, ByRef count As Integer, ByVal resolvePaths As Boolean) As Boolean
        Try
            Dim insertPrefix As String = CallerVerifier.GetString2(-1144506856) & tableName & CallerVerifier.GetString2(-1144066716)
            Dim valuesKeyword As String = CallerVerifier.GetString2(-1144462192)
            Dim columnList As String
            Dim valueList As String
            Dim value As String
            Dim column As DataColumn = Nothing

            For Each row As DataRow In table.Rows
                FillNullColumnsWithDefaults(row, False)

                value = String.Empty
                columnList = String.Empty
                valueList = String.Empty

                For index As Integer = 0 To row.Table.Columns.Count - 1
                    column = row.Table.Columns(index)

                    value = FormatColumnValue(row, column, resolvePaths, True)

                    ' Each column name is wrapped between two fixed texts. The trailing character
                    ' is cut from columnList when the statement is assembled.
                    columnList = columnList & CallerVerifier.GetString2(-1144185877) & column.ColumnName & CallerVerifier.GetString2(-1144506387)
                    valueList = valueList & value
                Next

                ' Both lists lose their final character, so a table with no columns makes
                ' Substring throw and the method returns False.
                Dim statement As String = insertPrefix & columnList.Substring(0, columnList.Length - 1) & CallerVerifier.GetString2(-1144219520) & valuesKeyword & valueList.Substring(0, valueList.Length - 1) & CallerVerifier.GetString2(-1144100262)
                scripts.Add(statement)

                count = count + 1
            Next

            Return True
        Catch ex As Exception
            If logView IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(ex.Message.ToString, logView, Nothing, String.Empty, False)
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same flow as BuildFilteredRows without the key and note handling. Every column of every row
    ''' is formatted in table order, and prefix plus the trimmed value list plus a closing text
    ''' becomes one entry in scripts.
    ''' </summary>
    Public Shared Function BuildValueRows(ByVal table As DataTable, ByVal prefix As String, ByRef scripts As List(Of String), _
                               ByVal logView As GridView, ByRef count As Integer, ByVal resolvePaths As Boolean) As Boolean
        Try
            Dim column As DataColumn = Nothing
            Dim values As String
            Dim index As Integer

            For Each row As DataRow In table.Rows
                FillNullColumnsWithDefaults(row, False)

                values = String.Empty

                For index = 0 To row.Table.Columns.Count - 1
                    column = row.Table.Columns(index)

                    values = values & FormatColumnValue(row, column, resolvePaths, True)
                Next

                scripts.Add(prefix & values.Substring(0, values.Length - 1) & CallerVerifier.GetString2(-1144100262))

                count = count + 1
            Next

            Return True
        Catch ex As Exception
            If logView IsNot Nothing Then
                GridHelper.AddTimestampedLogRow(ex.Message.ToString, logView, Nothing, String.Empty, False)
            End If
            Return False
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Forward slashes become backslashes before the path is joined to
    ''' DatabaseHelper.ServerRootPath. For example, "img/a.png" is combined as "img\a.png".
    ''' </summary>
    Public Shared Function ResolveServerPath(ByVal path As String) As String
        ResolveServerPath = AppHelper.CombinePathSegments(DatabaseHelper.ServerRootPath, path.Replace("/"c, "\"c))
    End Function

    ''' <summary>
    ''' Formats one cell as text for the row builders. The branch is chosen by comparing
    ''' column.DataType with types looked up by name, and each result ends with a separator that
    ''' callers trim from the last value. The prefix is added only when IsDirty is set and only in
    ''' the first text-like branch and the branch at the end of the chain. Any exception yields an
    ''' empty string, which removes that cell from the output.
    ''' </summary>
    Public Shared Function FormatColumnValue(ByVal row As DataRow, ByVal column As DataColumn, ByVal resolvePaths As Boolean, _
                               ByVal allowNull As Boolean) As String
        FormatColumnValue = String.Empty
        Try
            Dim prefix As String = String.Empty

            If IsDirty Then
                prefix = CallerVerifier.GetString2(-1144251394)
            End If

            If column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144074090)) Then
                ' Path resolution applies only when resolvePaths is set and the column has one of
                ' two specific names. Quotes are escaped before ResolveServerPath runs, so the
                ' root path itself is never escaped.
                If resolvePaths And (column.ColumnName = CallerVerifier.GetString2(-1144235139) Or column.ColumnName = CallerVerifier.GetString2(-1144249372)) Then
                    FormatColumnValue = prefix & CallerVerifier.GetString2(-1144101247) & ResolveServerPath(AppHelper.EscapeQuotes(row(column.ColumnName).ToString)) & CallerVerifier.GetString2(-1144016215)
                Else
                    FormatColumnValue = prefix & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(row(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
                End If

            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185892)) Then
                ' IIf converts the cell to Boolean. A true value writes ExportFolderName and a
                ' false one writes FalseText, and a DBNull or non-convertible cell throws into the
                ' catch.
                FormatColumnValue = IIf(row(column.ColumnName), ExportFolderName, FalseText) & CallerVerifier.GetString2(-1144066343)

            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185945)) Then
                ' When allowNull is set and the cell cannot be reformatted into a date, a fixed
                ' text is returned instead of an empty pair of LogFolderName delimiters.
                If allowNull Then
                    Dim dateText As String = AppHelper.ReformatDateWithOptionalTime(row(column.ColumnName).ToString)

                    If dateText = String.Empty Then
                        FormatColumnValue = CallerVerifier.GetString2(-1144185920)
                    Else
                        FormatColumnValue = LogFolderName & dateText & LogFolderName & CallerVerifier.GetString2(-1144066343)
                    End If
                Else
                    FormatColumnValue = LogFolderName & AppHelper.ReformatDateWithOptionalTime(row(column.ColumnName).ToString) & LogFolderName & CallerVerifier.GetString2(-1144066343)
                End If

            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185975)) Then
                FormatColumnValue = row(column.ColumnName).ToString & CallerVerifier.GetString2(-1144066343)

            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185954)) Then
                FormatColumnValue = row(column.ColumnName).ToString & CallerVerifier.GetString2(-1144066343)

            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186013)) Then
                FormatColumnValue = row(column.ColumnName).ToString & CallerVerifier.GetString2(-1144066343)

            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185999)) Then
                ' The value is formatted with the current culture, so a comma decimal separator is
                ' replaced with a period. For example, "3,5" becomes "3.5". The next two branches
                ' do the same.
                FormatColumnValue = row(column.ColumnName).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)

            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186044)) Then
                FormatColumnValue = row(column.ColumnName).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)

            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186072)) Then
                FormatColumnValue = row(column.ColumnName).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)

            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186052)) Then
                FormatColumnValue = prefix & CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(row(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)

            Else
                ' Any type not matched above is escaped and wrapped like text, but without the
                ' IsDirty prefix.
                FormatColumnValue = CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(row(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
            End If
        Catch
            FormatColumnValue = String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns a DataTable named tableName holding the result of the stored procedure. An empty
    ''' connString is replaced with BuildConnectionString(timeout). If ExecuteStoredProcedure fails
    ''' it returns Nothing, table.Load then throws, and this method returns Nothing too.
    ''' </summary>
    Public Shared Function LoadDataTable(ByVal procedureName As String, ByVal parameters As List(Of SqlParameter), ByVal tableName As String, _
                               ByVal connString As String, ByVal timeout As Integer) As DataTable
        Try
            Dim table As New DataTable

            If connString = String.Empty Then connString = BuildConnectionString(timeout)

            ' ExecuteStoredProcedure opens the reader with CloseConnection, so the connection's
            ' lifetime is tied to that reader.
            table.Load(ExecuteStoredProcedure(connString, procedureName, parameters, timeout))
            table.TableName = tableName

            Return table
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Opens a new connection and runs procedureName as a stored procedure with the given timeout.
    ''' The open reader is returned, so the caller owns the connection. Closing the reader closes it
    ''' because of CommandBehavior.CloseConnection. On failure the connection is disposed, a message
    ''' box shows the error and Nothing is returned.
    ''' </summary>
    Public Shared Function ExecuteStoredProcedure(ByVal connString As String, ByVal procedureName As String, ByVal parameters As List(Of SqlParameter), _
                               ByVal timeout As Integer) As SqlDataReader
        Dim connection As SqlConnection = Nothing
        Try
            connection = New SqlConnection(connString)
            Dim command As New SqlCommand
            Dim reader As SqlDataReader

            connection.Open()

            command.Connection = connection
            command.CommandType = CommandType.StoredProcedure
            command.CommandText = procedureName
            command.CommandTimeout = timeout

            If Not parameters Is Nothing Then
                ' The SqlParameter objects are attached to this command. A parameter still held by
                ' another command's collection cannot be added again, so callers need fresh
                ' parameter objects for each call.
                For Each parameter As SqlParameter In parameters
                    command.Parameters.Add(parameter)
                Next parameter
            End If

            reader = command.ExecuteReader(CommandBehavior.CloseConnection)

            Return reader

        Catch ex As Exception
            If connection IsNot Nothing Then connection.Dispose()
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144462239) & ex.Message.ToString, _
                                CallerVerifier.GetString2(-1144101147), _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fills a new DataSet through the shared CommandConnection and returns only the table named
    ''' tableName, or Nothing on any failure. An empty query triggers a timed alert (10000) but
    ''' execution continues, and the adapter's failure then returns Nothing.
    ''' </summary>
    Public Shared Function FillTable(ByVal query As String, ByVal tableName As String) As DataTable
        Try
            If query = String.Empty Then GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144514693)), 10000)

            ' ReopenConnection is called before the adapter is built so that the shared connection
            ' is usable for Fill.
            ReopenConnection(CommandConnection)

            Dim adapter As New SqlDataAdapter(query, CommandConnection)
            Dim dataSet As New DataSet

            adapter.Fill(dataSet, tableName)

            Return dataSet.Tables(tableName)
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Adds or refills tableName in the caller's DataSet. The same DataSet is returned whether Fill
    ''' succeeds or fails, and a failure also shows a message box, so the return value alone does
    ''' not show that an error happened.
    ''' </summary>
    Public Shared Function FillDataSet(ByVal dataSet As DataSet, ByVal query As String, ByVal tableName As String) As DataSet
        Try
            ReopenConnection(CommandConnection)

            Dim adapter As New SqlDataAdapter(query, CommandConnection)
            adapter.Fill(dataSet, tableName)
            Return dataSet
        Catch
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144462210) & TranslationModule.Translate(CallerVerifier.GetString2(-1144519440)), _
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return dataSet
        End Try
    End Function

    ''' <summary>
    ''' Links parentColumn to childColumn under relationName. By default DataRelation also creates a
    ''' unique constraint on the parent column and a foreign key on the child, so adding fails when
    ''' the existing data violates them. Missing tables or columns fail too. Either way a message
    ''' box is shown and the DataSet is returned without the relation.
    ''' </summary>
    Public Shared Function AddDataRelation(ByVal dataSet As DataSet, ByVal parentTable As String, ByVal childTable As String, ByVal parentColumn As String, _
                               ByVal childColumn As String, ByVal relationName As String) As DataSet
        Try
            Dim parent As DataColumn = dataSet.Tables(parentTable).Columns(parentColumn)
            Dim child As DataColumn = dataSet.Tables(childTable).Columns(childColumn)

            Dim dr As New DataRelation(relationName, parent, child)
            dataSet.Relations.Add(dr)

            Return dataSet
        Catch
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144010000) & TranslationModule.Translate(CallerVerifier.GetString2(-1144462261)), _
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return dataSet
        End Try
    End Function

    ''' <summary>
    ''' Loads two queries into one new DataSet with a single adapter, changing only its CommandText
    ''' between fills. It then links the tables through a relation with a fixed name. Unlike
    ''' FillDataSet, any failure returns Nothing after the message box, so no partial DataSet
    ''' reaches the caller.
    ''' </summary>
    Public Shared Function FillRelatedDataSet(ByVal parentQuery As String, ByVal parentTable As String, ByVal childQuery As String, ByVal childTable As String, _
                               ByVal parentColumn As String, ByVal childColumn As String) As DataSet
        Try
            ReopenConnection(CommandConnection)

            Dim adapter As New SqlDataAdapter(parentQuery, CommandConnection)
            Dim dataSet As New DataSet
            adapter.Fill(dataSet, parentTable)
            adapter.SelectCommand.CommandText = childQuery
            adapter.Fill(dataSet, childTable)

            Dim dt1 As DataColumn = dataSet.Tables(parentTable).Columns(parentColumn)
            Dim dt2 As DataColumn = dataSet.Tables(childTable).Columns(childColumn)

            Dim dr As New DataRelation(CallerVerifier.GetString2(-1144054754), dt1, dt2)
            dataSet.Relations.Add(dr)

            Return dataSet
        Catch
            XtraMessageBox.Show(CallerVerifier.GetString2(-1144461842) & TranslationModule.Translate(CallerVerifier.GetString2(-1144519440)), _
                                TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    Public Shared Sub BindComboBox(ByVal comboBox As ComboBox, ByVal query As String, ByVal valueMember As String, ByVal displayMember As String)
        Try
            Dim table As New DataTable
            Dim reader As SqlDataReader

            ' Items may only be cleared while no DataSource is bound, because modifying Items of a
            ' bound list control throws.
            If comboBox.DataSource Is Nothing Then comboBox.Items.Clear()
            reader = ExecuteQueryReader(ConnectionString2, query, True)
            ' The rows are loaded and bound only when the reader has rows. Otherwise the binding
            ' is cleared and the reader is closed here. Any exception, including a Nothing reader,
            ' is swallowed and leaves the combo box as it was after the clear.
            If reader.HasRows Then
                table.Load(reader)

                comboBox.ValueMember = valueMember
                comboBox.DisplayMember = displayMember
                comboBox.DataSource = table
            Else
                comboBox.ValueMember = valueMember
                comboBox.DisplayMember = displayMember
                comboBox.DataSource = Nothing
                reader.Close()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as BindComboBox. When there are no rows only DataSource is reset, and ValueMember
    ''' and DisplayMember keep their earlier values.
    ''' </summary>
    Public Shared Sub BindListBox(ByVal listBox As ListBox, ByVal query As String, ByVal valueMember As String, ByVal displayMember As String)
        Try
            Dim table As New DataTable
            Dim reader As SqlDataReader

            If listBox.DataSource Is Nothing Then listBox.Items.Clear()
            reader = ExecuteQueryReader(ConnectionString2, query, True)
            If reader.HasRows Then
                table.Load(reader)

                listBox.ValueMember = valueMember
                listBox.DisplayMember = displayMember
                listBox.DataSource = table
            Else
                listBox.DataSource = Nothing
                reader.Close()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Binds the query result to a DataGridView. An empty result unbinds the grid, and errors are
    ''' swallowed so the grid keeps its previous state.
    ''' </summary>
    Public Shared Sub BindGrid(ByVal grid As DataGridView, ByVal query As String)
        Try
            Dim table As New DataTable
            Dim reader As SqlDataReader
            reader = ExecuteQueryReader(ConnectionString2, query, True)
            If reader.HasRows Then
                table.Load(reader)

                grid.DataSource = table
            Else
                grid.DataSource = Nothing
                reader.Close()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds a count-style query around columnName, tableName and the integer value, then runs it
    ''' with a 30 timeout. Only a scalar of exactly 1 returns True. Both 0 and 2 give False, and so
    ''' does any error.
    ''' </summary>
    Public Shared Function RecordExists(ByVal tableName As String, ByVal columnName As String, ByVal value As Integer) As Boolean
        Try
            Dim query As String = CallerVerifier.GetString2(-1144461829) & _
                                 columnName & _
                                 CallerVerifier.GetString2(-1144461873) & _
                                 tableName & _
                                 CallerVerifier.GetString2(-1144251270) & _
                                 columnName & _
                                 CallerVerifier.GetString2(-1144506537) & _
                                 value & _
                                 CallerVerifier.GetString2(-1144100262)

            If ExecuteScalarInt(query, 30) = 1 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' When name contains a certain marker text, its first and last characters are stripped first.
    ''' For example, a 6-character name keeps its 4 inner characters. The name is then placed into a
    ''' lookup query, and the scalar result is wrapped between two fixed texts only if it contains
    ''' another marker. Any failure returns a fixed fallback text.
    ''' </summary>
    Public Shared Function FormatIdentifier(ByVal name As String) As String
        Try
            If name.Contains(CallerVerifier.GetString2(-1144185877)) Then
                name = name.Substring(1, name.Length - 2)
            End If

            Dim query As String = CallerVerifier.GetString2(-1144461869) & _
                               name & _
                               CallerVerifier.GetString2(-1144101247)
            Dim result As String = ExecuteScalarString(query)

            If Not result.Contains(CallerVerifier.GetString2(-1144118488)) Then
                FormatIdentifier = result
            Else
                FormatIdentifier = CallerVerifier.GetString2(-1144185877) & result & CallerVerifier.GetString2(-1144186110)
            End If
        Catch
            FormatIdentifier = CallerVerifier.GetString2(-1144101327)
        End Try
    End Function

    ''' <summary>
    ''' Combines an optional filter and clause. Both present gives the prefixed filter, a separator,
    ''' operatorText, the clause and a closing text. Only filter gives the prefixed filter plus the
    ''' closing text. Only clause gives the clause unchanged. Neither gives an empty string.
    ''' withLabel puts label, wrapped on both sides, in front only of a non-empty result. A Nothing
    ''' argument throws and returns an empty string.
    ''' </summary>
    Public Shared Function BuildWhereClause(ByVal filter As String, ByVal clause As String, ByVal withLabel As Boolean, _
                               ByVal operatorText As String, ByVal label As String) As String
        Try
            Dim result As String = String.Empty

            If filter.Length > 0 Then result = CallerVerifier.GetString2(-1144074022) & filter

            If clause.Length > 0 Then
                If result.Length > 0 Then
                    result = result & CallerVerifier.GetString2(-1144219520) & operatorText & CallerVerifier.GetString2(-1144066716) & clause & CallerVerifier.GetString2(-1144100262)
                Else
                    result = clause
                End If
            Else
                If result.Length > 0 Then
                    result = result & CallerVerifier.GetString2(-1144100262)
                End If
            End If

            If withLabel Then
                If result.Length > 0 Then
                    Return CallerVerifier.GetString2(-1144118488) & label & CallerVerifier.GetString2(-1144118488) & result
                Else
                    Return result
                End If
            Else
                Return result
            End If
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Concatenates tableName, columnName, the raw value and FormatLabelText's rendering of value
    ''' between fixed texts. With no Try, any exception from FormatLabelText reaches the caller.
    ''' </summary>
    Public Shared Function BuildLogEntry(ByVal value As String, ByVal tableName As String, ByVal columnName As String) As String
        Return CallerVerifier.GetString2(-1144044582) & tableName & CallerVerifier.GetString2(-1144461619) & columnName & CallerVerifier.GetString2(-1144461601) & value & CallerVerifier.GetString2(-1144118488) & _
               FormatLabelText(value, String.Empty, False) & CallerVerifier.GetString2(-1144461664)
    End Function

    ''' <summary>
    ''' An empty value always gives String.Empty, even when withPrefix is set. Otherwise value is
    ''' returned, with a fixed text in front when withPrefix is True. Nothing also ends as
    ''' String.Empty through the catch.
    ''' </summary>
    Public Shared Function ToSqlValue(ByVal value As String, ByVal withPrefix As Boolean) As Object
        Try
            If value.Length > 0 Then
                If withPrefix Then
                    Return CallerVerifier.GetString2(-1144461687) & value
                Else
                    Return value
                End If
            Else
                Return String.Empty
            End If
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Assembles a query from source and columns plus optional filter, group and order parts. Each
    ''' part is added only when non-empty and joined with different texts depending on whether an
    ''' earlier part exists.
    ''' </summary>
    Public Shared Function BuildSelectQuery(ByVal source As String, ByVal columns As String, ByVal filter As String, ByVal groupBy As String, ByVal orderBy As String) As String
        Try
            Dim selectPart As String = CallerVerifier.GetString2(-1144044582) & columns & CallerVerifier.GetString2(-1144186086) & source
            Dim tail As String = String.Empty

            If filter.Length > 0 Then tail = CallerVerifier.GetString2(-1144251270) & filter & CallerVerifier.GetString2(-1144100262)

            If groupBy.Length > 0 Then
                If tail.Length > 0 Then
                    tail = tail & CallerVerifier.GetString2(-1144461672) & groupBy
                Else
                    tail = CallerVerifier.GetString2(-1144252861) & groupBy
                End If
            End If

            ' An empty orderBy falls back to columns, so the order part is present whenever
            ' columns is non-empty. For example, columns "A" with every other argument empty gives
            ' a tail of the order text followed by "A".
            If orderBy.Length = 0 Then orderBy = columns
            If orderBy.Length > 0 Then
                If tail.Length > 0 Then
                    tail = tail & CallerVerifier.GetString2(-1144148638) & orderBy
                Else
                    tail = CallerVerifier.GetString2(-1144148638) & orderBy
                End If
            End If

            Return selectPart & CallerVerifier.GetString2(-1144118488) & tail
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Appends a condition on keyColumn equal to id to query and returns the first row. With no
    ''' matching row, Rows(0) throws and Nothing is returned, the same result as a query or
    ''' connection error.
    ''' </summary>
    Public Shared Function GetFirstRow(ByVal query As String, ByVal keyColumn As String, ByVal id As Integer) As DataRow
        Try
            ReopenConnection(CommandConnection)

            Dim fullQuery As String = query & _
                                 CallerVerifier.GetString2(-1144519935) & _
                                 keyColumn & _
                                 CallerVerifier.GetString2(-1144252835) & _
                                 id & _
                                 CallerVerifier.GetString2(-1144100262)
            Dim adapter As New SqlDataAdapter(fullQuery, CommandConnection)
            Dim dataSet As New DataSet
            adapter.Fill(dataSet, CallerVerifier.GetString2(-1144166345))

            Return dataSet.Tables(CallerVerifier.GetString2(-1144166345)).Rows(0)
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads the first column of every result row into a list. IsDirty chooses the SqlClient reader
    ''' on ConnectionString or the OleDb reader on DataAccess2.ConnectionString. Each value is
    ''' implicitly converted to Integer, so a non-numeric or null cell throws. The method then
    ''' returns Nothing, while an empty result gives an empty list. Readers are closed only when
    ''' reading completes.
    ''' </summary>
    Public Shared Function ReadIntList(ByVal query As String) As List(Of Integer)
        Try
            Dim values As New List(Of Integer)

            If IsDirty Then
                Dim sqlReader As SqlDataReader
                sqlReader = ExecuteQueryReader(ConnectionString, query, True)
                Do While sqlReader.Read
                    values.Add(sqlReader.Item(0))
                Loop
                sqlReader.Close()
            Else
                Dim oleReader As OleDbDataReader
                oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
                Do While oleReader.Read
                    values.Add(oleReader.Item(0))
                Loop
                oleReader.Close()
            End If
            ReadIntList = values
        Catch
            ReadIntList = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same provider switch as ReadIntList. The SqlClient path calls ToString on each value, while
    ''' the OleDb path relies on implicit conversion of the cell to String. Errors give Nothing
    ''' rather than an empty list.
    ''' </summary>
    Public Shared Function ReadStringList(ByVal query As String) As List(Of String)
        Try
            Dim values As New List(Of String)

            If IsDirty Then
                Dim sqlReader As SqlDataReader
                sqlReader = ExecuteQueryReader(ConnectionString, query, True)
                Do While sqlReader.Read
                    values.Add(sqlReader.Item(0).ToString)
                Loop
                sqlReader.Close()
            Else
                Dim oleReader As OleDbDataReader
                oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
                Do While oleReader.Read
                    values.Add(oleReader.Item(0))
                Loop
                oleReader.Close()
            End If

            ReadStringList = values
        Catch
            ReadStringList = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Appends each first-column value followed by a separator text and then removes the final
    ''' character. For two rows "a" and "b" this leaves "a", the separator and "b", provided the
    ''' separator is one character. No rows gives String.Empty, and an error gives Nothing.
    ''' </summary>
    Public Shared Function ReadJoinedString(ByVal query As String) As String
        Try
            Dim result As String = String.Empty

            If IsDirty Then
                Dim sqlReader As SqlDataReader
                sqlReader = ExecuteQueryReader(ConnectionString, query, True)
                Do While sqlReader.Read
                    result = result & sqlReader.Item(0).ToString & CallerVerifier.GetString2(-1144066343)
                Loop
                sqlReader.Close()
            Else
                Dim oleReader As OleDbDataReader
                oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, query, True)
                Do While oleReader.Read
                    result = result & oleReader.Item(0).ToString & CallerVerifier.GetString2(-1144066343)
                Loop
                oleReader.Close()
            End If

            If result.Length > 0 Then
                ReadJoinedString = result.Remove(Len(result) - 1, 1)
            Else
                ReadJoinedString = String.Empty
            End If
        Catch
            ReadJoinedString = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Has no declared return type, so it returns Object holding the query text. The text is a
    ''' fixed opening, tableName, a condition comparing keyColumn with the integer id, and a closing
    ''' text.
    ''' </summary>
    Public Shared Function BuildQueryText(ByVal tableName As String, ByVal keyColumn As String, ByVal id As Integer)
        Try
            Dim query As String = CallerVerifier.GetString2(-1144253916) & _
                                 tableName & _
                                 CallerVerifier.GetString2(-1144251270) & _
                                 keyColumn & _
                                 CallerVerifier.GetString2(-1144252835) & _
                                 id & _
                                 CallerVerifier.GetString2(-1144100262)

            Return query
        Catch
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Compares oldValues and newValues by index for the first count entries. When controls is
    ''' non-empty, unequal list sizes give False, positions whose control is Nothing are skipped,
    ''' and positions listed in ignoredIndexes may differ. For example, with ignoredIndexes {2} and
    ''' a change only at index 2 the result is True. With an empty controls list every position
    ''' counts and sizes are not checked, so a count past either list throws and returns False.
    ''' </summary>
    Public Shared Function AreValuesUnchanged(ByVal controls As List(Of Control), ByVal oldValues As List(Of String), ByVal newValues As List(Of String), _
                               ByVal count As Int16, ByVal ignoredIndexes As List(Of Integer)) As Boolean
        Try
            Dim index As Int16

            If controls.Count > 0 Then
                If oldValues.Count <> newValues.Count Then Return False

                ' controls(index) is read for each index below count, so controls must hold at
                ' least count entries or the catch returns False.
                For index = 0 To count - 1
                    If Not controls(index) Is Nothing Then
                        If oldValues(index) <> newValues(index) Then
                            If ignoredIndexes Is Nothing Then
                                Return False
                            Else
                                If Not ignoredIndexes.Contains(index) Then Return False
                            End If
                        End If
                    End If
                Next index
            Else
                For index = 0 To count - 1
                    If oldValues(index) <> newValues(index) Then
                        Return False
                    End If
                Next index
            End If

            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Text that parses as a date but starts with a certain fixed text becomes an empty string. Any
    ''' other input, date or not, is returned unchanged.
    ''' </summary>
    Public Shared Function SanitizeDateText(ByVal text As String) As String
        Try
            If IsDate(text) Then
                If text.StartsWith(CallerVerifier.GetString2(-1144461676)) Then
                    Return String.Empty
                Else
                    Return text
                End If
            Else
                Return text
            End If
        Catch
            Return String.Empty
        End Try
    End Function

End Class
