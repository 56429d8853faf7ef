''' <summary>
''' Builds SQL text fragments from column lists, DataTable rows and editor controls, and looks up
''' single values in DataTables by primary key or by scanning. Most fragments are texts from
''' CallerVerifier.GetString2 joined around table names, column names and values, and several
''' builders finish by cutting the final character of what they appended. AppendRowValues and
''' AppendRowValuesByColumns call FormatColumnValue once per column and add one script per row to
''' the caller's list, counting rows in a ByRef counter. Most methods catch their own exceptions and
''' return an empty string, Nothing, 0 or False instead of throwing.
''' </summary>
Public NotInheritable Class SqlClauseBuilder

    Public Shared Function BuildColumnList(ByVal tableName As String, columns As List(Of String), ByVal excludedColumns As List(Of String), ByVal useBrackets As Boolean) As String 'Insert Query
        Try
            ' The opening text and the table name come first; column entries follow. If every
            ' column is excluded, the Remove below cuts the last character of this opening text
            ' instead of a separator.
            Dim query As String = CallerVerifier.GetString2(-1144186361) & tableName & CallerVerifier.GetString2(-1144018388)

            For i As Integer = 0 To columns.Count - 1

                ' Excluded names are skipped entirely, so they leave no separator behind.
                If (Not excludedColumns.Contains(columns(i))) Then
                    If useBrackets Then
                        query += CallerVerifier.GetString2(-1144185877) & columns(i) & CallerVerifier.GetString2(-1144185885)
                    Else
                        query += columns(i) & CallerVerifier.GetString2(-1144185863)
                    End If

                End If

            Next

            ' Drops the trailing separator left by the last included column before the closing
            ' text is added.
            query = query.Remove(query.Length - 1, 1) & CallerVerifier.GetString2(-1144100262)
            Return query
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' The SELECT of a table's columns that the record editors read a record with (the caller
    ''' appends the key condition).
    ''' </summary>
    Public Shared Function BuildColumnSelection(ByVal tableName As String, columns As IEnumerable, ByVal useBrackets As Boolean) As String
        ' Each item is converted with CStr, so any enumerable of names works. For columns Id and
        ' Name on table T with brackets, the result is "SELECT [Id], [Name] FROM T".
        Dim names As IEnumerable(Of String) = columns.Cast(Of Object)().Select(Function(column) CStr(column))
        If useBrackets Then
            Return "SELECT [" & String.Join("], [", names) & "] FROM " & tableName
        End If
        Return "SELECT " & String.Join(", ", names) & " FROM " & tableName
    End Function

    Public Shared Function AppendRowValues(ByVal table As DataTable, insertPrefix As String, ByRef scripts As List(Of String), ByVal excludedColumns As List(Of String), logView As DevExpress.XtraGrid.Views.Grid.GridView, ByRef rowCount As Integer, logList As DevExpress.XtraEditors.ListBoxControl) As Boolean
        Try
            Dim column As DataColumn = Nothing
            ' Rows already added to scripts stay there if a later row throws, and rowCount has
            ' already counted them.
            For Each row As DataRow In table.Rows
                Dim values As String = String.Empty
                For i As Integer = 0 To row.Table.Columns.Count - 1

                    column = row.Table.Columns(i)
                    ' An excluded column adds an empty string, so it contributes nothing, not even
                    ' a separator.
                    values &= FormatColumnValue(row, column, excludedColumns, True)
                Next
                ' Substring drops the final character of the joined values. If every column is
                ' excluded, values is empty, Substring(0, -1) throws, and the Catch logs it and
                ' returns False.
                scripts.Add(insertPrefix & CallerVerifier.GetString2(-1144185872) & values.Substring(0, values.Length - 1) & CallerVerifier.GetString2(-1144100262))
                rowCount += 1
            Next

            Return True
        Catch ex As Exception
            ' The error goes to whichever of the two log targets is supplied; both may be Nothing.
            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(ex.Message.ToString, logView, Nothing, String.Empty, False)
            If logList IsNot Nothing Then logList.Items.Insert(0, ex.Message.ToString)
            Return False
        End Try
    End Function

    Public Shared Function AppendRowValuesByColumns(ByVal table As DataTable, insertPrefix As String, ByVal columnNames As List(Of String), ByRef scripts As List(Of String), ByVal excludedColumns As List(Of String), logView As DevExpress.XtraGrid.Views.Grid.GridView, ByRef rowCount As Integer, logList As DevExpress.XtraEditors.ListBoxControl) As Boolean
        Try
            Dim column As DataColumn = Nothing
            For Each row As DataRow In table.Rows
                Dim values As String = String.Empty

                For i As Integer = 0 To columnNames.Count - 1

                    ' Values follow the order of columnNames, not the table's column order. The
                    ' string indexer returns Nothing for an unknown name, so such names are
                    ' skipped.
                    column = row.Table.Columns(columnNames(i))

                    If column IsNot Nothing Then values &= FormatColumnValue(row, column, excludedColumns, True)

                Next
                ' Same trailing-character cut as AppendRowValues, with the same failure when no
                ' column adds anything.
                scripts.Add(insertPrefix & CallerVerifier.GetString2(-1144185872) & values.Substring(0, values.Length - 1) & CallerVerifier.GetString2(-1144100262))
                rowCount += 1
            Next

            Return True
        Catch ex As Exception
            If logView IsNot Nothing Then GridHelper.AddTimestampedLogRow(ex.Message.ToString, logView, Nothing, String.Empty, False)
            If logList IsNot Nothing Then logList.Items.Insert(0, ex.Message.ToString)
            Return False
        End Try
    End Function

    Public Shared Function FormatColumnValue(ByVal row As DataRow, column As DataColumn, ByVal excludedColumns As List(Of String), ByVal formatDate As Boolean) As String
        Try

            ' An empty result lets the row builders skip this column without a gap.
            If excludedColumns.Contains(column.ColumnName) Then
                Return String.Empty
            End If

            ' Nothing and DBNull both produce the same fixed text.
            If row.Item(column.ColumnName) Is Nothing Then
                Return CallerVerifier.GetString2(-1144185920)
            End If

            If row.Item(column.ColumnName) Is DBNull.Value Then
                Return CallerVerifier.GetString2(-1144185920)
            End If

            ' The column's DataType is compared against types resolved from names. Type.GetType
            ' returns Nothing for a name it cannot resolve, so that branch never matches and the
            ' value falls through to the quoted Else branch.
            If column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144074090)) Then
                Return CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185892)) Then
                ' CBool converts the stored value; IIf is an ordinary function, so both texts are
                ' evaluated before one is chosen.
                Return CStr(IIf(CBool(row.Item(column.ColumnName)), CallerVerifier.GetString2(-1144004860), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144066343))
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185945)) Then
                If formatDate = True Then
                    Dim dateText As String = AppHelper.ReformatDateWithOptionalTime(row.Item(column.ColumnName).ToString)
                    ' When reformatting yields an empty string, the value is written with the same
                    ' text used for Nothing and DBNull.
                    If dateText = String.Empty Then
                        Return CallerVerifier.GetString2(-1144185920)
                    Else
                        Return CallerVerifier.GetString2(-1144101247) & dateText & CallerVerifier.GetString2(-1144016215)
                    End If
                Else
                    Return CallerVerifier.GetString2(-1144101247) & AppHelper.FormatValueForQuery(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
                End If
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185975)) Then
                Return row.Item(column.ColumnName).ToString & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185954)) Then
                Return row.Item(column.ColumnName).ToString & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186013)) Then
                Return row.Item(column.ColumnName).ToString & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144185999)) Then
                ' Replacing commas with periods turns text such as "3,5" into "3.5" whatever
                ' decimal separator the current culture used in ToString.
                Return row.Item(column.ColumnName).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186044)) Then
                Return row.Item(column.ColumnName).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186072)) Then
                Return row.Item(column.ColumnName).ToString.Replace(","c, "."c) & CallerVerifier.GetString2(-1144066343)
            ElseIf column.DataType Is Type.GetType(CallerVerifier.GetString2(-1144186052)) Then
                Return CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)
            Else

                Return CallerVerifier.GetString2(-1144101247) & AppHelper.EscapeQuotes(row.Item(column.ColumnName).ToString) & CallerVerifier.GetString2(-1144016215)

            End If
        Catch
            ' Any conversion failure yields an empty string, so the column silently drops out of
            ' the row's values.
            Return String.Empty
        End Try
    End Function
    Public Shared Function BuildArrayValueList(ByVal tableName As String, columns As ArrayList, ByVal useBrackets As Boolean) As String 'Select Query
        Try
            Dim query As String = CallerVerifier.GetString2(-1144044582)

            For i As Integer = 0 To columns.Count - 1
                If useBrackets Then
                    ' Each entry gets a space and a separator after it; the Remove after the loop
                    ' cuts only the final separator character.
                    query += CallerVerifier.GetString2(-1144185877) & columns(i) & CallerVerifier.GetString2(-1144186110) & " "c & CallerVerifier.GetString2(-1144066343)
                Else
                    query += columns(i) & " "c & CallerVerifier.GetString2(-1144066343)
                End If
            Next

            ' With an empty list, the Remove cuts the last character of the opening text instead.
            query = query.Remove(query.Length - 1, 1) & CallerVerifier.GetString2(-1144186086)

            query &= tableName


            Return query
        Catch
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Produces the same column list as BuildColumnList but with a different opening text, and the
    ''' table name is appended at the end.
    ''' </summary>
    Public Shared Function BuildColumnListWithAlias(ByVal tableName As String, columns As List(Of String), ByVal excludedColumns As List(Of String), ByVal useBrackets As Boolean) As String
        Try
            Dim query As String = CallerVerifier.GetString2(-1144044582)

            For i As Integer = 0 To columns.Count - 1

                If (Not excludedColumns.Contains(columns(i))) Then
                    If useBrackets Then
                        query += CallerVerifier.GetString2(-1144185877) & columns(i) & CallerVerifier.GetString2(-1144185885)
                    Else
                        query += columns(i) & CallerVerifier.GetString2(-1144185863)
                    End If

                End If

            Next

            query = query.Remove(query.Length - 1, 1)
            query &= CallerVerifier.GetString2(-1144186086)

            query &= tableName

            Return query
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    Public Shared Function FindRowValue(ByVal table As DataTable, columnName As String, ByVal id As Integer) As String 'Get Value từ bảng theo ID
        Try
            ' Rows.Find needs a primary key on the table; without one it throws, and the Catch
            ' returns an empty string.
            Dim row As DataRow = table.Rows.Find(id)
            If row Is Nothing Then
                Return String.Empty
            End If
            ' The item is converted to String on return; a DBNull value fails that conversion and
            ' the Catch returns an empty string.
            Return row.Item(columnName)
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    Public Shared Function FindRowValueByKey(ByVal table As DataTable, columnName As String, code As String) As String 'Get Value từ bảng theo CODE
        Try
            ' An empty code returns at once without a lookup.
            If code = String.Empty Then
                Return String.Empty
            End If
            ' A code whose type does not match the key column makes Find throw, which ends in the
            ' empty-string Catch.
            Dim row As DataRow = table.Rows.Find(code)
            If row Is Nothing Then
                Return String.Empty
            End If
            Return row.Item(columnName)
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' columnName is not read; the whole row is returned.
    ''' </summary>
    Public Shared Function FindRowByKey(ByVal table As DataTable, columnName As String, code As String) As DataRow 'Get Value từ bảng theo CODE
        Try
            If code = String.Empty Then
                Return Nothing
            End If
            Dim row As DataRow = table.Rows.Find(code)
            If row Is Nothing Then
                Return Nothing
            End If
            Return row
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Shared Function FindDecimalValue(ByVal table As DataTable, columnName As String, id As Integer) As Decimal 'Get Value từ bảng theo ID
        Try
            Dim row As DataRow = table.Rows.Find(id)
            If row Is Nothing Then
                ' Nothing converts to 0 for Decimal, so a missing row and a stored 0 look the same
                ' to the caller.
                Return Nothing
            End If
            Return row.Item(columnName)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Public Shared Function FindIntValue(ByVal table As DataTable, columnName As String, id As Integer) As Integer 'Get Value từ bảng theo ID
        Try
            Dim row As DataRow = table.Rows.Find(id)
            If row Is Nothing Then
                ' Returns 0 for a missing row, the same value as for a failure or a stored 0.
                Return Nothing
            End If
            Return row.Item(columnName)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Public Shared Function FindIntValueByKey(ByVal table As DataTable, columnName As String, code As String) As Integer 'Get Value từ bảng theo CODE
        Try
            If code = String.Empty Then
                ' An empty code and a missing row both give 0.
                Return Nothing
            End If
            Dim row As DataRow = table.Rows.Find(code)
            If row Is Nothing Then
                Return Nothing
            End If
            Return row.Item(columnName)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Shared Function FindRowIntValue(ByVal table As DataTable, ByVal keyColumn As String, ByVal keyValue As Integer, ByVal valueColumn As String) As Integer
        Try
            ' A linear scan that returns the first match, so it works on tables without a primary
            ' key; with duplicate keys, later rows are never read.
            For Each row As DataRow In table.Rows
                If row(keyColumn) = keyValue Then
                    Return CInt(row(valueColumn))
                End If
            Next
            ' No match returns 0.
            Return Nothing
        Catch
            Return Nothing
        End Try
    End Function

    'Compare var
    Public Shared Function AreTablesEqual(ByVal firstTable As DataTable, secondTable As DataTable) As Boolean

        Try
            ' Only the counts are compared; column names and types are not.
            If firstTable.Rows.Count <> secondTable.Rows.Count Then Return False
            If firstTable.Columns.Count <> secondTable.Columns.Count Then Return False

            Dim index As Integer = 0
            Dim firstRow As DataRow
            Dim secondRow As DataRow
            For index = 0 To firstTable.Rows.Count - 1
                firstRow = firstTable.Rows(index)
                secondRow = secondTable.Rows(index)
                ' Rows are paired by position, so the same rows in a different order compare as
                ' unequal. SequenceEqual uses each value's Equals, so boxed numbers and strings
                ' compare by value.
                If Not firstRow.ItemArray.SequenceEqual(secondRow.ItemArray) Then Return False
            Next

            Return True
        Catch
            Return False
        End Try
    End Function

    Public Shared Function BuildNumberedConditions(ByVal values As List(Of String), prefixText As String, suffixText As String) As String
        Try
            ' values(0) is read without a check; an empty list throws and the Catch returns an
            ' empty string. Only the first condition carries prefixText and suffixText.
            Dim conditions As String = CallerVerifier.GetString2(-1144186091) & prefixText & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(values(0)) & CallerVerifier.GetString2(-1144185615) & suffixText & CallerVerifier.GetString2(-1144185651)

            For i As Integer = 1 To values.Count - 1
                ' Later conditions are numbered from i + 1, so with three values the second and
                ' third get 2 and 3.
                conditions += CStr(CallerVerifier.GetString2(-1144185643) & (i + 1).ToString & CallerVerifier.GetString2(-1144185606) & AppHelper.EscapeQuotes(values(i)) & CallerVerifier.GetString2(-1144185672))
            Next

            Return conditions
        Catch
            Return String.Empty
        End Try
    End Function
    Public Shared Function CloneRowAt(ByVal table As DataTable, rowIndex As Integer) As DataRow
        ' Clone copies only the schema, so the new row has the same columns but is never added to
        ' any table and stays detached.
        Dim clonedTable As DataTable = table.Clone
        Dim newRow As DataRow = clonedTable.NewRow
        ' There is no Try, so an index outside the rows throws to the caller.
        newRow.ItemArray = table.Rows(rowIndex).ItemArray
        Return newRow
    End Function

    Public Shared Function RecordExists(ByVal databaseName As String, code As String) As Boolean
        Try
            ' Outside local mode the method returns False without querying, whatever the code is.
            If DataAccess.IsLocalMode = False Then Return False
            Dim targetDatabase As String = String.Empty
            ' An empty name falls back to the database name read by DataAccess.ReadSecondaryValue.
            If databaseName = String.Empty Then
                targetDatabase = DataAccess.ReadSecondaryValue()
            Else
                targetDatabase = databaseName
            End If
            Dim connectionString As String = DataAccess.ReadConnectionFromRegistry(targetDatabase, 10, String.Empty)
            ' Single quotes in code are doubled, so O'Brien is sent as O''Brien inside the quoted
            ' value.
            Dim result As String = DataAccess.QueryStringWithConnectionString(CallerVerifier.GetString2(-1144185721) & targetDatabase & CallerVerifier.GetString2(-1144185770) & Replace(code, "'", "''") & CallerVerifier.GetString2(-1144101247), connectionString, False)
            ' Any non-empty result counts as a match.
            If result = String.Empty Then Return False
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144185805) & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function


    Public Shared Function ConcatColumnValues(ByVal table As DataTable, ByVal columnName As String, separator As String) As String
        Try
            Dim Str As String = String.Empty
            For Each row As DataRow In table.Rows
                ' Every value is followed by the separator, including the last one.
                Str += row(columnName) & separator
            Next
            If Str.Length > 0 Then
                ' Cuts exactly one trailing separator: values A and B with ", " give "A, B, ",
                ' which becomes "A, B". An empty table returns an empty string.
                Str = Str.Remove(Len(Str) - Len(separator), Len(separator))
                Return Str

            Else
                Return String.Empty
            End If
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

#Region "HÀM THAO TAC"
    Public Shared Function GetSearchLookUpFilter(ByVal fieldName As String, edit As DevExpress.XtraEditors.SearchLookUpEdit) As String
        Try
            ' An invalid edit and any exception, for example reading EditValue when it is Nothing,
            ' both return the same fallback condition.
            If GridHelper.ValidateSearchLookUpEdit(edit, String.Empty, False, False) = False Then
                Return fieldName & CallerVerifier.GetString2(-1144185850)
            Else
                Return CStr(fieldName & CallerVerifier.GetString2(-1144185839) & edit.EditValue.ToString())
            End If
        Catch
            Return fieldName & CallerVerifier.GetString2(-1144185850)
        End Try
    End Function

    Public Shared Function GetSearchLookUpValue(ByVal edit As DevExpress.XtraEditors.SearchLookUpEdit) As String
        Try
            If GridHelper.ValidateSearchLookUpEdit(edit, String.Empty, False, False) = False Then
                ' Returns the same fixed text for an invalid edit as for an exception.
                Return CallerVerifier.GetString2(-1144224437)
            Else
                Return edit.EditValue.ToString
            End If
        Catch
            Return CallerVerifier.GetString2(-1144224437)
        End Try
    End Function

    Public Shared Function FormatTextFilter(ByVal fieldName As String, edit As DevExpress.XtraEditors.TextEdit) As String
        ' Empty text gives a fixed condition instead of comparing against an empty value.
        If edit.Text.Length = 0 Then
            Return fieldName & CallerVerifier.GetString2(-1144185368)
        End If

        ' Occurrences of the wrapping text inside the user's text are replaced before it is
        ' wrapped, so they cannot end the wrapped value early.
        Return CStr(fieldName & CallerVerifier.GetString2(-1144074412) & edit.Text.Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144101247))
    End Function

    Public Shared Function FormatTextValue(ByVal edit As DevExpress.XtraEditors.TextEdit, ByVal maxLength As Integer) As String
        If edit.Text.Length = 0 Then
            ' For empty text, the method returns the replacement text used below, not a wrapped
            ' value.
            Return CallerVerifier.GetString2(-1144100244)
        Else
            Dim text As String = edit.Text.Replace(CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244))
            ' A maxLength of 0 means no limit. Truncation happens after the replacement, so with
            ' maxLength 5, "abcdefg" is cut to "abcde" before wrapping.
            If maxLength = 0 Then
                Return CallerVerifier.GetString2(-1144101247) & text & CallerVerifier.GetString2(-1144101247)
            Else
                If text.Length > maxLength Then
                    Return CallerVerifier.GetString2(-1144101247) & text.Substring(0, maxLength) & CallerVerifier.GetString2(-1144101247)
                Else
                    Return CallerVerifier.GetString2(-1144101247) & text & CallerVerifier.GetString2(-1144101247)
                End If
            End If
        End If
    End Function
    Public Shared Function FormatDateCondition(ByVal fieldName As String, edit As DevExpress.XtraEditors.DateEdit) As String
        If edit.Text.Length = 0 Then
            Return fieldName & CallerVerifier.GetString2(-1144185850)
        End If
        ' The reformatted date text is wrapped on both sides with DataAccess.LogFolderName.
        Return CStr(fieldName & CallerVerifier.GetString2(-1144185839) & DataAccess.LogFolderName & AppHelper.SwapDayMonthFormat(edit.Text) & DataAccess.LogFolderName)
    End Function

    Public Shared Function FormatDateEquality(ByVal fieldName As String, edit As DevExpress.XtraEditors.DateEdit) As String
        If edit.Text.Length = 0 Then
            Return fieldName & CallerVerifier.GetString2(-1144185850)
        End If

        ' Same empty-text rule as FormatDateCondition, but the date is wrapped with the quoting
        ' texts used by the text filters.
        Return CStr(fieldName & CallerVerifier.GetString2(-1144074412) & AppHelper.SwapDayMonthFormat(edit.Text) & CallerVerifier.GetString2(-1144101247))
    End Function

    Public Shared Function FormatLookUpFilter(ByVal fieldName As String, edit As DevExpress.XtraEditors.LookUpEdit) As String
        If GridHelper.ValidateLookUpEdit(edit, String.Empty, False, False) = False Then
            Return fieldName & CallerVerifier.GetString2(-1144185368)
        Else
            ' CallByName reads a member of EditValue by late binding, passing two texts as
            ' arguments; the result is then wrapped like a text value.
            Return CStr(fieldName & CallerVerifier.GetString2(-1144074412) & CallByName(edit.EditValue, CallerVerifier.GetString2(-1144031903), CallType.Get, CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144101247))
        End If
    End Function
#End Region

End Class
