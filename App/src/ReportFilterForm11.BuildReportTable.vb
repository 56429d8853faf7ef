' Builds an in-memory report table from the checked filter combos and two SQL queries, and returns
' it, or Nothing after a timed alert. BuildReportTable first validates each combo and turns a
' partial selection into a filter fragment. It then lays out one row per checked period and
' decimal columns per store and hall pair plus per-hall totals. The first query's rows fill those
' cells, and the second query's rows fill a few extra columns. QuarterLabel maps a hall digit to
' the result column to read, and ApplyMathFunction passes values through a System.Math method
' before differences and ratios are taken. Intermediate state lives in form fields that
' ReadFilterSettings also overwrites.
Imports System.Reflection
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public NotInheritable Class ReportFilterForm11
    Inherits XtraForm

#Region "Metody"
    ''' <summary>
    ''' Returns Nothing after a timed alert when a required selection is empty, a query returns
    ''' Nothing or an exception is thrown, so a caller must test the result before binding it.
    ''' </summary>
    Public Function BuildReportTable() As DataTable
        Try
            '1. Pobranie wszystkich sklepów
            _categoryTable = FormLauncher.GetCheckedRows(storeCheckedCombo)
            _detailTable = FormLauncher.GetCheckedRows(periodCheckedCombo)
            _fieldTable = FormLauncher.GetCheckedRows(hallCheckedCombo)

            'Sklep
            _categoryFilter = String.Empty
            ' With no store checked the method stops before any query is built.
            If _categoryTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143001766), 10000)
                Return Nothing
            Else
                ' Counting the comma-separated keys tells whether every item is checked. With 5
                ' stores and EditValue "1, 3" the count is 2, so a filter is built; 5 of 5 leaves
                ' _categoryFilter empty and the query is not narrowed by store.
                _selectedCount = storeCheckedCombo.EditValue.ToString.Split(",").Length
                If _selectedCount = DirectCast(storeCheckedCombo.Properties.Items, ListBoxItemCollection).Count Then
                Else
                    ' The raw EditValue text goes between two fixed fragments, so the keys enter
                    ' the filter exactly as the combo reports them.
                    _categoryFilter = CallerVerifier.GetString2(-1144074022) & storeCheckedCombo.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                End If
            End If
            'Okres
            _branchFilter = String.Empty
            If _detailTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143001849), 10000)
                Return Nothing
            Else
                _selectedCount = periodCheckedCombo.EditValue.ToString.Split(",").Length
                If _selectedCount = DirectCast(periodCheckedCombo.Properties.Items, ListBoxItemCollection).Count Then
                Else
                    _branchFilter = CallerVerifier.GetString2(-1144074022) & periodCheckedCombo.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                End If
            End If

            'Tabele i hale
            If _fieldTable.Rows.Count = 0 Then
                ' Halls have no all-or-some rule; at least one must be checked because the column
                ' layout below is built from them.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143001396), 10000)
                Return Nothing
            End If
            'Nie wybrano filtram- Wszystkie typy
            _tagValue = typeFilterControl.Tag
            ' One Tag value on typeFilterControl stops the build with an alert; any other value
            ' passes, and a non-empty one becomes a filter condition further down.
            If _tagValue = CallerVerifier.GetString2(-1143003005) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143001459), 10000)
                Return Nothing
            End If

            'Kierownik
            _departmentFilter = String.Empty
            If managerCheckedCombo.EditValue.ToString.Length = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143001510), 10000)
                Return Nothing
            Else
                _selectedCount = managerCheckedCombo.EditValue.ToString.Split(",").Length
                If _selectedCount = DirectCast(managerCheckedCombo.Properties.Items, ListBoxItemCollection).Count Then
                Else
                    _departmentFilter = CallerVerifier.GetString2(-1144074022) & managerCheckedCombo.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                End If
            End If

            'Typy dzialow
            _categoryFilter2 = String.Empty
            If departmentTypeCheckedCombo.EditValue.ToString.Length = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143001597), 10000)
                Return Nothing
            Else
                _selectedCount = departmentTypeCheckedCombo.EditValue.ToString.Split(",").Length
                If _selectedCount = DirectCast(departmentTypeCheckedCombo.Properties.Items, ListBoxItemCollection).Count Then
                Else
                    _categoryFilter2 = CallerVerifier.GetString2(-1144074022) & departmentTypeCheckedCombo.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                End If
            End If
            'Pracownik
            _extraFilter = String.Empty
            ' The employee selection is optional: empty text leaves _extraFilter empty and adds no
            ' condition for it.
            If employeeCheckedCombo.EditValue.ToString.Length = 0 Then
            Else
                _selectedCount = employeeCheckedCombo.EditValue.ToString.Split(",").Length
                If _selectedCount = DirectCast(employeeCheckedCombo.Properties.Items, ListBoxItemCollection).Count Then
                Else
                    _extraFilter = CallerVerifier.GetString2(-1144074022) & employeeCheckedCombo.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                End If
            End If

            'Tworzenie struktury tabel
            Dim reportTable As DataTable = New DataTable
            ' The first three columns are two integer columns and one string column; the total-row
            ' loop starts at column index 3 to skip exactly these.
            reportTable.TableName = CallerVerifier.GetString2(-1144192324)
            DataAccess.AddIntColumn(reportTable, CallerVerifier.GetString2(-1144101327), -1, False, 0, False)
            DataAccess.AddIntColumn(reportTable, CallerVerifier.GetString2(-1143002016), -1, False, 0, False)
            DataAccess.AddStringColumn(reportTable, CallerVerifier.GetString2(-1144884032), False, 0, String.Empty, String.Empty, -1)
            Dim foundRow As DataRow
            ' One decimal column per store and hall pair, so 3 checked stores and 2 checked halls
            ' add 6 columns.
            For Each storeRow As DataRow In _categoryTable.Rows
                For Each hallRow As DataRow In _fieldTable.Rows
                    ' All columns of one store share the leading prefix, store key and separator,
                    ' which the fill loop matches with StartsWith. The name ends with the hall
                    ' key, whose final character the fill loop reads back as the hall number.
                    _columnName = CallerVerifier.GetString2(-1143001122) & storeRow(CallerVerifier.GetString2(-1144101327)) & CallerVerifier.GetString2(-1143001173) & CallerVerifier.GetString2(-1144189180) & hallRow(CallerVerifier.GetString2(-1144101327))
                    _columnCaption = storeRow(CallerVerifier.GetString2(-1144256242)) & CallerVerifier.GetString2(-1144118488) & hallRow(CallerVerifier.GetString2(-1144074188))
                    DataAccess.AddDecimalColumn(reportTable, _columnName, False, _columnCaption, Decimal.Zero, -1)
                Next
            Next
            For Each hallRow As DataRow In _fieldTable.Rows
                ' Per-hall total column, named with the same prefix that the fill loop uses to
                ' rebuild the total's name from the hall number.
                _columnName = CallerVerifier.GetString2(-1144179023) & hallRow(CallerVerifier.GetString2(-1144101327))
                _columnCaption = CallerVerifier.GetString2(-1143001182) & hallRow(CallerVerifier.GetString2(-1144074188))
                DataAccess.AddDecimalColumn(reportTable, _columnName, False, _columnCaption, Decimal.Zero, -1)
                ' Only a hall whose key equals 3 adds the three extra columns that the second
                ' query fills; when that hall is unchecked they are absent, and both the second
                ' pass and the total row test for them before writing.
                If hallRow(CallerVerifier.GetString2(-1144101327)) = 3 Then
                    DataAccess.AddDecimalColumn(reportTable, CallerVerifier.GetString2(-1143002104), False, CallerVerifier.GetString2(-1143001163), Decimal.Zero, -1)
                    DataAccess.AddDecimalColumn(reportTable, CallerVerifier.GetString2(-1144924264), False, CallerVerifier.GetString2(-1144924264), Decimal.Zero, -1)
                    DataAccess.AddDecimalColumn(reportTable, CallerVerifier.GetString2(-1143002075), False, CallerVerifier.GetString2(-1143001244), Decimal.Zero, -1)
                End If
            Next

            _rowIndex = 0
            Dim newRow As DataRow
            ' Each checked period becomes one row holding a running number from 1, the period key
            ' and its text column. The period key column is then made the primary key, which
            ' requires the period keys to be unique.
            For Each periodRow As DataRow In _detailTable.Rows
                newRow = reportTable.NewRow
                _rowIndex += 1
                newRow.Item(CallerVerifier.GetString2(-1144101327)) = _rowIndex
                newRow.Item(CallerVerifier.GetString2(-1143002016)) = periodRow.Item(CallerVerifier.GetString2(-1144101327))
                newRow.Item(CallerVerifier.GetString2(-1144884032)) = periodRow.Item(CallerVerifier.GetString2(-1144884032))
                reportTable.Rows.Add(newRow)
            Next

            'Ustalenie klucza
            reportTable.PrimaryKey = {reportTable.Columns(CallerVerifier.GetString2(-1143002016))}

            'Utworzenie filtrow i zapytan
            _filterExpression = String.Empty
            ' _filterExpression gathers every filter for the first query. _currentFolderKey gets
            ' only the manager, department-type and period filters, the department-type one under
            ' its own prefix, for the second query, so store, type and employee selections never
            ' narrow the second query.
            _currentFolderKey = String.Empty

            If _departmentFilter <> String.Empty Then
                _filterExpression &= CallerVerifier.GetString2(-1143001277) & _departmentFilter & CallerVerifier.GetString2(-1144100262)
                _currentFolderKey &= CallerVerifier.GetString2(-1143001277) & _departmentFilter & CallerVerifier.GetString2(-1144100262)
            End If
            If _categoryFilter2 <> String.Empty Then
                _filterExpression &= CallerVerifier.GetString2(-1143001301) & _categoryFilter2 & CallerVerifier.GetString2(-1144100262)
                _currentFolderKey &= CallerVerifier.GetString2(-1143001343) & _categoryFilter2 & CallerVerifier.GetString2(-1144100262)
            End If
            If _tagValue <> String.Empty Then
                _filterExpression &= CallerVerifier.GetString2(-1143000859) & _tagValue & CallerVerifier.GetString2(-1144100262)
            End If
            If _extraFilter <> String.Empty Then
                _filterExpression &= CallerVerifier.GetString2(-1143000866) & _extraFilter & CallerVerifier.GetString2(-1144100262)
            End If
            If _branchFilter <> String.Empty Then
                _filterExpression &= CallerVerifier.GetString2(-1143000905) & _branchFilter & CallerVerifier.GetString2(-1144100262)
                _currentFolderKey &= CallerVerifier.GetString2(-1143000905) & _branchFilter & CallerVerifier.GetString2(-1144100262)
            End If
            If _categoryFilter <> String.Empty Then
                _filterExpression &= CallerVerifier.GetString2(-1143000929) & _categoryFilter & CallerVerifier.GetString2(-1144100262)
            End If

            'Utworzenie zapytania 1 Dzialy------------------------------------------------------
            Dim queryTable As DataTable = New DataTable
            ' Placeholders 0 and 1 take the from and to dates quoted by
            ' AppHelper.FormatQuotedDate, and placeholder 2 takes the accumulated filter text
            ' verbatim.
            _sqlQuery = String.Format(CallerVerifier.GetString2(-1143000974), AppHelper.FormatQuotedDate(dateFromEdit.Text), AppHelper.FormatQuotedDate(dateToEdit.Text), _filterExpression)
            queryTable = DataAccess2.FillDataTable(_sqlQuery, CallerVerifier.GetString2(-1144031639))
            If queryTable Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143000209), 10000)
                Return Nothing
            End If

            DurumGostergesi.Visibility = BarItemVisibility.Always
            ' The maximum equals the result row count, so setting EditValue to the 1-based row
            ' index reaches 100 percent on the last row; Refresh repaints the bar inside the loop.
            RepositoryItemProgressBar1.Maximum = queryTable.Rows.Count
            RepositoryItemProgressBar1.Minimum = 0
            RepositoryItemProgressBar1.PercentView = True
            DurumGostergesi.EditValue = 0
            DurumGostergesi.Caption = CallerVerifier.GetString2(-1143000302)
            _rowIndex = 0
            For Each resultRow As Object In queryTable.Rows
                _rowIndex += 1
                DurumGostergesi.EditValue = _rowIndex
                DurumGostergesi.Refresh()
                ' Rows.Find uses the period-key primary key, so each result row lands on its
                ' period row. A period that was not checked has no row and only raises an alert,
                ' and the loop continues.
                foundRow = reportTable.Rows.Find(resultRow(CallerVerifier.GetString2(-1144608893)))
                If foundRow IsNot Nothing Then
                    foundRow.BeginEdit()
                    For Each column As DataColumn In reportTable.Columns
                        ' A result row whose store key is null adds nothing to any column.
                        If resultRow(CallerVerifier.GetString2(-1144409115)) Is DBNull.Value Then
                        Else
                            If column.ColumnName.StartsWith(CallerVerifier.GetString2(-1143001122) & resultRow(CallerVerifier.GetString2(-1144409115)) & CallerVerifier.GetString2(-1143001173)) Then
                                Dim columnName As String = column.ColumnName
                                ' Only the name's last character is read as the hall number: a
                                ' column ending in hall key 2 gives suffix "2", and
                                ' QuarterLabel(2) picks the result column to read. Anything
                                ' outside 1 to 4 yields an empty name and an alert instead of a
                                ' sum.
                                Dim suffix As String = columnName.Substring(columnName.Length - 1, 1)
                                Dim valueColumn As String = QuarterLabel(CInt(suffix))
                                If valueColumn = String.Empty Then
                                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142999859) & resultRow(CallerVerifier.GetString2(-1144409115)), 10000)
                                Else
                                    ' The same value is added to the store-hall cell and to the
                                    ' hall total named from the same suffix, so each total column
                                    ' ends as the sum over all checked stores for that hall.
                                    foundRow.Item(columnName) += resultRow(valueColumn)
                                    columnName = CallerVerifier.GetString2(-1144179023) & suffix
                                    If reportTable.Columns.Contains(columnName) Then
                                        foundRow.Item(columnName) += resultRow(valueColumn)
                                    Else
                                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142999914) & columnName, 10000)
                                    End If
                                End If
                            End If
                        End If
                    Next
                    foundRow.EndEdit()
                Else
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142999993) & resultRow(CallerVerifier.GetString2(-1144608893)) & CallerVerifier.GetString2(-1143000020), 10000)
                End If
            Next

            'Utworzenie zapytania 2 Grupowanie wg hal ----------------------------------------------
            _sqlQuery = String.Format(CallerVerifier.GetString2(-1142999559), AppHelper.FormatQuotedDate(dateFromEdit.Text), AppHelper.FormatQuotedDate(dateToEdit.Text), _currentFolderKey)
            queryTable = DataAccess2.FillDataTable(_sqlQuery, CallerVerifier.GetString2(-1144031639))
            If queryTable Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142998822), 10000)
                Return Nothing
            End If

            _rowIndex = 0
            RepositoryItemProgressBar1.Maximum = queryTable.Rows.Count
            RepositoryItemProgressBar1.Minimum = 0
            RepositoryItemProgressBar1.PercentView = True
            DurumGostergesi.EditValue = 0
            DurumGostergesi.Caption = CallerVerifier.GetString2(-1142998967)
            ' Second pass: rows are written only when their period exists and the extra hall-3
            ' columns exist; a found row without those columns is skipped without an alert.
            For Each hallResultRow As Object In queryTable.Rows
                _rowIndex += 1
                DurumGostergesi.EditValue = _rowIndex
                DurumGostergesi.Refresh()
                foundRow = reportTable.Rows.Find(hallResultRow(CallerVerifier.GetString2(-1144608893)))
                If foundRow IsNot Nothing AndAlso reportTable.Columns.Contains(CallerVerifier.GetString2(-1143002104)) Then
                    foundRow.BeginEdit()
                    foundRow.Item(CallerVerifier.GetString2(-1143002104)) = hallResultRow(CallerVerifier.GetString2(-1144845480))
                    ' The first extra column takes the second query's value unchanged, and the
                    ' second takes ApplyMathFunction of the row's existing value minus
                    ' ApplyMathFunction of that query value.
                    foundRow.Item(CallerVerifier.GetString2(-1144924264)) = ApplyMathFunction(foundRow.Item(CallerVerifier.GetString2(-1142998984))) - ApplyMathFunction(hallResultRow(CallerVerifier.GetString2(-1144845480)))
                    ' The greater-than-zero test keeps the ratio from dividing by zero; otherwise
                    ' the ratio column keeps its earlier value.
                    If ApplyMathFunction(foundRow.Item(CallerVerifier.GetString2(-1142998984))) > 0 Then
                        foundRow.Item(CallerVerifier.GetString2(-1143002075)) = ApplyMathFunction(foundRow.Item(CallerVerifier.GetString2(-1143002104))) / ApplyMathFunction(foundRow.Item(CallerVerifier.GetString2(-1142998984)))
                    End If
                    foundRow.EndEdit()
                ElseIf foundRow Is Nothing Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142999993) & hallResultRow(CallerVerifier.GetString2(-1144608893)) & CallerVerifier.GetString2(-1143000020), 10000)
                End If
            Next

            ' The total row gets key -1 and a fixed caption, then each decimal column's sum over
            ' the period rows. The total row is added only after the sums, so it is not counted in
            ' them.
            If totalRowCheck.Checked Then
                newRow = reportTable.NewRow
                _rowIndex += 1
                newRow.Item(CallerVerifier.GetString2(-1144101327)) = _rowIndex
                newRow.Item(CallerVerifier.GetString2(-1143002016)) = -1
                newRow.Item(CallerVerifier.GetString2(-1144884032)) = CallerVerifier.GetString2(-1144376342)
                ' _rowIndex is reused here as the column index, starting at 3. _columnTotal starts
                ' as Nothing, and late-bound addition turns it into the running sum.
                For _rowIndex = 3 To reportTable.Columns.Count - 1
                    _columnTotal = Nothing
                    For _columnIndex = 0 To reportTable.Rows.Count - 1
                        _columnTotal += reportTable.Rows(_columnIndex).Item(_rowIndex)
                    Next
                    newRow.Item(_rowIndex) = _columnTotal
                Next
                ' The difference and ratio are recomputed from the summed columns rather than
                ' summed, so the total row's ratio is the ratio of totals.
                If reportTable.Columns.Contains(CallerVerifier.GetString2(-1143002104)) Then
                    newRow.Item(CallerVerifier.GetString2(-1144924264)) = ApplyMathFunction(newRow.Item(CallerVerifier.GetString2(-1142998984))) - ApplyMathFunction(newRow.Item(CallerVerifier.GetString2(-1143002104)))
                    If ApplyMathFunction(newRow.Item(CallerVerifier.GetString2(-1142998984))) > 0 Then
                        newRow.Item(CallerVerifier.GetString2(-1143002075)) = ApplyMathFunction(newRow.Item(CallerVerifier.GetString2(-1143002104))) / ApplyMathFunction(newRow.Item(CallerVerifier.GetString2(-1142998984)))
                    End If
                End If
                reportTable.Rows.Add(newRow)
            End If

            Return reportTable
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143001780) & ex.Message.ToString, 10000)
            Return Nothing
        Finally
            ' Runs on every exit path, including the validation returns, so the progress bar does
            ' not stay visible.
            DurumGostergesi.Visibility = BarItemVisibility.Never
        End Try
    End Function
#End Region

#Region "Funkcje"
    ''' <summary>
    ''' Maps hall number 1 to 4 to one of four fixed result column names and returns an empty string
    ''' for any other number, which BuildReportTable reports as an alert.
    ''' </summary>
    Private Function QuarterLabel(ByVal quarter As Integer) As Object
        Select Case quarter
            Case 1
                Return CallerVerifier.GetString2(-1142999037)
            Case 2
                Return CallerVerifier.GetString2(-1142999021)
            Case 3
                Return CallerVerifier.GetString2(-1142998558)
            Case 4
                Return CallerVerifier.GetString2(-1142998537)
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Invokes by reflection a public static System.Math method with one argument. The overload is
    ''' picked at run time from the value's actual type, so a boxed Decimal reaches the Decimal
    ''' overload, and the result comes back as Object for late-bound arithmetic.
    ''' </summary>
    Private Function ApplyMathFunction(ByVal value As Object) As Object
        Return GetType(Math).InvokeMember(CallerVerifier.GetString2(-1144113028), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {value})
    End Function

#End Region

#Region "obsluga"

#End Region
End Class
