' Flattens a related DataSet into one report DataTable, writing one output row per row of a master
' table in the source. For each master row, values come from the first child rows reached through
' several DataRelations, some of them nested two and three levels deep. Two lookup tables are
' loaded first and then searched with values copied from those child rows. GetCellValue,
' GetCellText and StripMarkers let optional source columns be read without throwing. The caller's
' progress bar and a wait form show progress, and the Finally block closes the wait form on every
' exit path.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Module DataImporter
    ''' <summary>
    ''' Holds the first argument passed to DataAccess2.FillDataTable. It is reassigned just before
    ''' each lookup load, so after BuildReportTable runs it keeps the value set for the second
    ''' lookup.
    ''' </summary>
    Private _formattedNote As String

    ''' <summary>
    ''' Returns the finished table, or Nothing when an exception reaches the outer Catch. A failure
    ''' there abandons every row built so far, so callers must check for Nothing. A failed lookup
    ''' load does not stop the build: it is reported, and that lookup stays Nothing.
    ''' </summary>
    Public Function BuildReportTable(ByVal source As DataSet, ByVal progressBar As ProgressBarControl) As DataTable
        Dim reportTable As DataTable
        Dim newRow As DataRow
        Dim childRows() As DataRow
        Dim relation As DataRelation
        Dim subRows() As DataRow
        Dim nestedRows() As DataRow
        Dim firstLookup As DataTable
        Dim secondLookup As DataTable
        Dim rowNumber As Integer
        Dim cellText As String
        Try
            ' Assigned before the Try so the variable has a defined value (Nothing) when
            ' FillDataTable throws.
            firstLookup = Nothing
            Try
                _formattedNote = CallerVerifier.GetString2(-1144031558)
                firstLookup = DataAccess2.FillDataTable(_formattedNote, CallerVerifier.GetString2(-1144031639))
                ' Setting PrimaryKey on a table that already holds data throws if the chosen
                ' column contains duplicate values. That exception lands in the Catch below, so
                ' the table was filled but is not used.
                firstLookup.PrimaryKey = New DataColumn() {firstLookup.Columns(CallerVerifier.GetString2(-1144115265))}
            Catch ex As Exception
                ' The build continues after this alert, with whatever value firstLookup held when
                ' the exception was raised.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144031647) & ex.Message.ToString(), 10000)
            End Try
            secondLookup = Nothing
            Try
                _formattedNote = CallerVerifier.GetString2(-1144031658)
                secondLookup = DataAccess2.FillDataTable(_formattedNote, CallerVerifier.GetString2(-1144031639))
                secondLookup.PrimaryKey = New DataColumn() {secondLookup.Columns(CallerVerifier.GetString2(-1144105847))}
            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144031281) & ex.Message.ToString(), 10000)
            End Try
            ' The order of these Add calls sets the column order of the output: int, bool, string,
            ' date and decimal columns, declared with the DataAccess helpers.
            reportTable = New DataTable()
            DataAccess.AddIntColumn(reportTable, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
            DataAccess.AddBoolColumn(reportTable, CallerVerifier.GetString2(-1144031322), False, -1, False)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144031347), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144101176), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144031380), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144102692), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144101281), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144031413), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144031404), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144031439), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144099448), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144102885), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDateColumn(reportTable, CallerVerifier.GetString2(-1144099425), False)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144074188), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144031460), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDecimalColumn(reportTable, CallerVerifier.GetString2(-1144099913), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(reportTable, CallerVerifier.GetString2(-1144030987), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(reportTable, CallerVerifier.GetString2(-1144031022), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(reportTable, CallerVerifier.GetString2(-1144031055), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(reportTable, CallerVerifier.GetString2(-1144031102), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(reportTable, CallerVerifier.GetString2(-1144031127), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(reportTable, CallerVerifier.GetString2(-1144031158), True, String.Empty, 0D, -1)
            DataAccess.AddIntColumn(reportTable, CallerVerifier.GetString2(-1144031147), -1, False, 0, False)
            DataAccess.AddDecimalColumn(reportTable, CallerVerifier.GetString2(-1144031222), True, String.Empty, 0D, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144030743), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144030754), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144030831), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(reportTable, CallerVerifier.GetString2(-1144030892), -1, False, 0, False)
            DataAccess.AddDecimalColumn(reportTable, CallerVerifier.GetString2(-1144030967), True, String.Empty, 0D, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144030488), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144030499), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144030576), False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144030677), True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144030665), True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144030690), True, 0, String.Empty, String.Empty, -1)
            ' The output table takes the same name as the master table it is read from, because
            ' both use the same GetString2 argument.
            reportTable.TableName = CallerVerifier.GetString2(-1144103012)
            rowNumber = 0
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = False
            ' Step is 1 and Maximum equals the master row count, so one PerformStep per row fills
            ' the bar exactly. For example, 250 master rows give 250 steps, ending at 250.
            progressBar.Properties.Maximum = source.Tables(CallerVerifier.GetString2(-1144103012)).Rows.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0
            ' The wait form opened here is closed only in the Finally block at the end of the
            ' method.
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)
            For Each sourceRow As DataRow In source.Tables(CallerVerifier.GetString2(-1144103012)).Rows
                progressBar.PerformStep()
                progressBar.Update()
                progressBar.Refresh()
                ' DoEvents runs the message loop once per row so the bar repaints. It also lets
                ' other UI event handlers run in the middle of the build.
                Application.DoEvents()
                newRow = reportTable.NewRow()
                rowNumber = rowNumber + 1
                ' The row counter starts at 1: the first master row gets 1, the second gets 2.
                newRow(CallerVerifier.GetString2(-1144101327)) = rowNumber
                ' These direct indexers throw when the source column is missing. The outer Catch
                ' then ends the whole build. The GetCellValue calls below store DBNull instead.
                newRow(CallerVerifier.GetString2(-1144101176)) = sourceRow(CallerVerifier.GetString2(-1144101176))
                newRow(CallerVerifier.GetString2(-1144102692)) = sourceRow(CallerVerifier.GetString2(-1144102692))
                newRow(CallerVerifier.GetString2(-1144030665)) = GetCellValue(sourceRow, CallerVerifier.GetString2(-1144030665))
                ' When the column is missing or null, GetCellText gives StripMarkers an empty
                ' string and an empty string is stored.
                newRow(CallerVerifier.GetString2(-1144030690)) = StripMarkers(GetCellText(sourceRow, CallerVerifier.GetString2(-1144030690)))
                newRow(CallerVerifier.GetString2(-1144030677)) = GetCellValue(sourceRow, CallerVerifier.GetString2(-1144030677))
                ' Any exception in this block is swallowed. Both the flag column and the text
                ' column are then left as NewRow created them.
                Try
                    ' When AppHelper.IsNullOrEmptyValue accepts the source value, only the flag is
                    ' set, to False. Otherwise the flag becomes True and the value is copied.
                    If AppHelper.IsNullOrEmptyValue(sourceRow(CallerVerifier.GetString2(-1144030226))) Then
                        newRow(CallerVerifier.GetString2(-1144031322)) = False
                    Else
                        newRow(CallerVerifier.GetString2(-1144031322)) = True
                        newRow(CallerVerifier.GetString2(-1144031347)) = sourceRow(CallerVerifier.GetString2(-1144030226))
                    End If
                Catch ex As Exception
                End Try
                ' For each relation, only childRows(0) is read and any further child rows are
                ' ignored. With no child rows, the target columns keep their NewRow values.
                relation = source.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031773))
                childRows = sourceRow.GetChildRows(relation)
                If childRows IsNot Nothing AndAlso childRows.Length > 0 Then
                    newRow(CallerVerifier.GetString2(-1144101281)) = childRows(0)(CallerVerifier.GetString2(-1144103081))
                    newRow(CallerVerifier.GetString2(-1144031413)) = childRows(0)(CallerVerifier.GetString2(-1144098548))
                End If
                relation = source.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031754))
                childRows = sourceRow.GetChildRows(relation)
                If childRows IsNot Nothing AndAlso childRows.Length > 0 Then
                    newRow(CallerVerifier.GetString2(-1144031404)) = childRows(0)(CallerVerifier.GetString2(-1144103081))
                    ' The second lookup is searched with the value just copied, converted by CStr.
                    ' If that value is DBNull, CStr throws, the outer Catch is reached, and the
                    ' whole build returns Nothing.
                    newRow(CallerVerifier.GetString2(-1144031439)) = SqlClauseBuilder.FindRowValueByKey(secondLookup, CallerVerifier.GetString2(-1144102463), CStr(newRow(CallerVerifier.GetString2(-1144031404))))
                End If
                relation = source.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031814))
                childRows = sourceRow.GetChildRows(relation)
                If childRows IsNot Nothing AndAlso childRows.Length > 0 Then
                    newRow(CallerVerifier.GetString2(-1144099448)) = childRows(0)(CallerVerifier.GetString2(-1144117215))
                    newRow(CallerVerifier.GetString2(-1144102885)) = childRows(0)(CallerVerifier.GetString2(-1144117188))
                    ' Convert.ToDateTime throws for DBNull or for text it cannot parse. Nothing in
                    ' this loop catches that, so the whole build stops.
                    newRow(CallerVerifier.GetString2(-1144099425)) = Convert.ToDateTime(childRows(0)(CallerVerifier.GetString2(-1144117237)))
                    newRow(CallerVerifier.GetString2(-1144074188)) = childRows(0)(CallerVerifier.GetString2(-1144117221))
                    ' The first lookup is searched with the code copied one line above, the same
                    ' way the second lookup is used for the earlier relation.
                    newRow(CallerVerifier.GetString2(-1144031460)) = SqlClauseBuilder.FindRowValueByKey(firstLookup, CallerVerifier.GetString2(-1144030224), CStr(newRow(CallerVerifier.GetString2(-1144074188))))
                End If
                relation = source.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031866))
                childRows = sourceRow.GetChildRows(relation)
                If childRows IsNot Nothing AndAlso childRows.Length > 0 Then
                    ' CallByName calls a method, named by a GetString2 string, on the child
                    ' column's value, passing two string arguments. Convert.ToDecimal then
                    ' converts the result. All seven amount columns use this same call on
                    ' different source columns.
                    newRow(CallerVerifier.GetString2(-1144099913)) = Convert.ToDecimal(CallByName(childRows(0)(CallerVerifier.GetString2(-1144121619)), CallerVerifier.GetString2(-1144031903), CallType.Method, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    newRow(CallerVerifier.GetString2(-1144030987)) = Convert.ToDecimal(CallByName(childRows(0)(CallerVerifier.GetString2(-1144121615)), CallerVerifier.GetString2(-1144031903), CallType.Method, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    newRow(CallerVerifier.GetString2(-1144031022)) = Convert.ToDecimal(CallByName(childRows(0)(CallerVerifier.GetString2(-1144121660)), CallerVerifier.GetString2(-1144031903), CallType.Method, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    newRow(CallerVerifier.GetString2(-1144031055)) = Convert.ToDecimal(CallByName(childRows(0)(CallerVerifier.GetString2(-1144121694)), CallerVerifier.GetString2(-1144031903), CallType.Method, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    newRow(CallerVerifier.GetString2(-1144031102)) = Convert.ToDecimal(CallByName(childRows(0)(CallerVerifier.GetString2(-1144121676)), CallerVerifier.GetString2(-1144031903), CallType.Method, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    newRow(CallerVerifier.GetString2(-1144031127)) = Convert.ToDecimal(CallByName(childRows(0)(CallerVerifier.GetString2(-1144121711)), CallerVerifier.GetString2(-1144031903), CallType.Method, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                    newRow(CallerVerifier.GetString2(-1144031158)) = Convert.ToDecimal(CallByName(childRows(0)(CallerVerifier.GetString2(-1144121767)), CallerVerifier.GetString2(-1144031903), CallType.Method, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                End If
                ' Errors in this nested section raise one alert for this master row only. The row
                ' is still added with the columns filled before the error, and the loop moves on.
                Try
                    relation = source.Tables(CallerVerifier.GetString2(-1144103012)).ChildRelations(CallerVerifier.GetString2(-1144031988))
                    childRows = sourceRow.GetChildRows(relation)
                    If childRows IsNot Nothing AndAlso childRows.Length > 0 Then
                        ' This relation is looked up on a different source table and applied to
                        ' childRows(0). The first child row must therefore belong to that table,
                        ' or GetChildRows throws.
                        relation = source.Tables(CallerVerifier.GetString2(-1144110318)).ChildRelations(CallerVerifier.GetString2(-1144031505))
                        subRows = childRows(0).GetChildRows(relation)
                        ' Only the first two sub rows are used, and each one feeds its own group
                        ' of columns. With three sub rows, subRows(0) fills the first group,
                        ' subRows(1) the second, and subRows(2) is ignored.
                        If subRows.Length > 0 Then
                            newRow(CallerVerifier.GetString2(-1144031147)) = subRows(0)(CallerVerifier.GetString2(-1144113049))
                            newRow(CallerVerifier.GetString2(-1144031222)) = Convert.ToDecimal(CallByName(subRows(0)(CallerVerifier.GetString2(-1144097896)), CallerVerifier.GetString2(-1144031903), CallType.Method, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                            cellText = GetCellText(subRows(0), CallerVerifier.GetString2(-1144033418))
                            ' GetCellText returns an empty string for a missing or null column, so
                            ' in that case neither the raw value nor the nested lookup is written.
                            If cellText <> String.Empty Then
                                newRow(CallerVerifier.GetString2(-1144030743)) = subRows(0)(CallerVerifier.GetString2(-1144033418))
                                ' A third-level relation, taken from yet another source table.
                                ' Again only the first nested row is read.
                                relation = source.Tables(CallerVerifier.GetString2(-1144109851)).ChildRelations(CallerVerifier.GetString2(-1144030259))
                                nestedRows = subRows(0).GetChildRows(relation)
                                If nestedRows IsNot Nothing AndAlso nestedRows.Length > 0 Then
                                    newRow(CallerVerifier.GetString2(-1144030754)) = nestedRows(0)(CallerVerifier.GetString2(-1144033112))
                                    newRow(CallerVerifier.GetString2(-1144030831)) = nestedRows(0)(CallerVerifier.GetString2(-1144033232))
                                End If
                            End If
                        End If
                        ' Works like the block above, but reads subRows(1) and writes the second
                        ' column group.
                        If subRows.Length > 1 Then
                            newRow(CallerVerifier.GetString2(-1144030892)) = subRows(1)(CallerVerifier.GetString2(-1144113049))
                            newRow(CallerVerifier.GetString2(-1144030967)) = Convert.ToDecimal(CallByName(subRows(1)(CallerVerifier.GetString2(-1144097896)), CallerVerifier.GetString2(-1144031903), CallType.Method, CallerVerifier.GetString2(-1144031885), CallerVerifier.GetString2(-1144066343)))
                            cellText = GetCellText(subRows(1), CallerVerifier.GetString2(-1144033418))
                            If cellText <> String.Empty Then
                                newRow(CallerVerifier.GetString2(-1144030488)) = subRows(1)(CallerVerifier.GetString2(-1144033418))
                                relation = source.Tables(CallerVerifier.GetString2(-1144109851)).ChildRelations(CallerVerifier.GetString2(-1144030259))
                                nestedRows = subRows(1).GetChildRows(relation)
                                If nestedRows IsNot Nothing AndAlso nestedRows.Length > 0 Then
                                    newRow(CallerVerifier.GetString2(-1144030499)) = nestedRows(0)(CallerVerifier.GetString2(-1144033112))
                                    newRow(CallerVerifier.GetString2(-1144030576)) = nestedRows(0)(CallerVerifier.GetString2(-1144033232))
                                End If
                            End If
                        End If
                    End If
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144030303) & ex.Message.ToString(), 10000)
                End Try
                ' The row is added even when no relation had children. The unfilled columns keep
                ' the values NewRow gave them.
                reportTable.Rows.Add(newRow)
            Next
            Return reportTable
        Catch ex As Exception
            ' Also catches failures raised before the loop, such as the master table not being
            ' found in the source DataSet.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144076191) & ex.Message.ToString(), 10000)
            Return Nothing
        Finally
            ' Runs after the Return statements as well, so the wait form closes on success and on
            ' failure alike.
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    ''' <summary>
    ''' Returns False for a Nothing row, a missing column, or DBNull. Otherwise it returns True only
    ''' if the text form has a non-whitespace character: for example, "  " gives False and "0" gives
    ''' True.
    ''' </summary>
    Private Function HasNonBlankValue(ByVal row As DataRow, ByVal columnName As String) As Boolean
        If row Is Nothing Then
            Return False
        ElseIf Not row.Table.Columns.Contains(columnName) Then
            Return False
        ElseIf IsDBNull(row(columnName)) Then
            Return False
        Else
            Return Not String.IsNullOrWhiteSpace(row(columnName).ToString())
        End If
    End Function

    ''' <summary>
    ''' Returns the stored object unchanged, or DBNull when the column is missing or null. It also
    ''' returns DBNull on any exception, such as a Nothing row, so the result can be assigned
    ''' straight to a DataRow column.
    ''' </summary>
    Public Function GetCellValue(ByVal row As DataRow, ByVal columnName As String) As Object
        Try
            If row.Table.Columns.Contains(columnName) AndAlso Not IsDBNull(row(columnName)) Then
                Return row(columnName)
            End If
            Return DBNull.Value
        Catch ex As Exception
            Return DBNull.Value
        End Try
    End Function

    ''' <summary>
    ''' Converts the value with CStr and returns an empty string for a missing or null column or a
    ''' failed conversion, so callers can compare the result with String.Empty and never get
    ''' Nothing.
    ''' </summary>
    Public Function GetCellText(ByVal row As DataRow, ByVal columnName As String) As String
        Try
            If row.Table.Columns.Contains(columnName) AndAlso Not IsDBNull(row(columnName)) Then
                Return CStr(row(columnName))
            End If
            Return String.Empty
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Removes every occurrence of one fixed substring and leaves all other text unchanged. An
    ''' empty input gives an empty result. A Nothing input makes text.Length throw, which is caught,
    ''' so the result is String.Empty rather than Nothing.
    ''' </summary>
    Public Function StripMarkers(ByVal text As String) As String
        Try
            If text.Length > 0 Then
                Return text.Replace(CallerVerifier.GetString2(-1144030274), String.Empty)
            End If
            Return String.Empty
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
End Module
