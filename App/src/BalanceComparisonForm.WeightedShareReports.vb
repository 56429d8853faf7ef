' Builds current-versus-previous-period tables for the form's grids and prepares those grids to
' show them. Each Load function formats a query for one date range, runs it through
' DataAccess2.FillDataTable, keys the table on one column and adds share columns: a row's value
' divided by the table total. BuildStadioReport and BuildWeightedReport pick the current range and
' the range one year earlier from the lookups, load both, and fill ratio columns by finding each
' current row's key in the previous table. The Configure subs format the columns those functions
' add. All of them share form fields (_queryText, _startFilter, _endFilter, _totalWeight,
' _currentRow, _matchedRow), so their calls must not interleave.
Imports MySql.Data.MySqlClient
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class BalanceComparisonForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every column is looked up by its key string. A missing column throws inside the Try, so only
    ''' the alert appears, and the steps after the failing line are skipped.
    ''' </summary>
    Private Sub ConfigureStadioGrid()
        Try
            ResultGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            ' _highlightEditor is a form field shared by all three Configure subs. Each call
            ' replaces it with a new editor and registers that editor in this grid's repository
            ' before assigning it to the columns.
            _highlightEditor = GridHelper.CreatePrecisionTextEdit(2, 2)
            ResultGrid.RepositoryItems.Add(_highlightEditor)
            ResultGridView.Columns(CallerVerifier.GetString2(-1142969010)).ColumnEdit = _highlightEditor
            ResultGridView.Columns(CallerVerifier.GetString2(-1142968987)).ColumnEdit = _highlightEditor
            ResultGridView.Columns(CallerVerifier.GetString2(-1142969037)).Width = 100
            ResultGridView.Columns(CallerVerifier.GetString2(-1142957684)).Width = 50
            ResultGridView.Columns(CallerVerifier.GetString2(-1142968987)).Width = 50
            ' The share and ratio values are stored rounded to six places but are displayed here
            ' at two decimals.
            GridHelper.FormatColumnAsNumber(ResultGridView, CallerVerifier.GetString2(-1144880197), 2)
            GridHelper.FormatColumnAsNumber(ResultGridView, CallerVerifier.GetString2(-1142969046), 2)
            ' The footer of the green column uses two decimals and the footer of column
            ' -1142957684 uses zero.
            GridHelper.AddFooterSummary(ResultGridView, CallerVerifier.GetString2(-1142969010), String.Empty, 2)
            GridHelper.AddFooterSummary(ResultGridView, CallerVerifier.GetString2(-1142957684), String.Empty, 0)
            GridHelper.SetColumnSummaryFormat(ResultGridView, CallerVerifier.GetString2(-1144880197), String.Empty, 2)
            ' Green marks the column that the loaders total and divide by.
            ResultGridView.Columns(CallerVerifier.GetString2(-1142969010)).AppearanceCell.BackColor = Color.LightGreen
        Catch ex As Exception
            ' Any failure while configuring is reported as this prefix plus the exception message,
            ' with a 10000 timeout.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142969079) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' fromDate fills placeholder {1} and toDate fills {2}, after _currentRecord.StadioIdEsoda in
    ''' {0}.
    ''' </summary>
    Private Function LoadStadioTable(fromDate As String, toDate As String) As DataTable
        Try
            _queryText = String.Format(CallerVerifier.GetString2(-1142969061), _currentRecord.StadioIdEsoda, AppHelper.FormatQuotedDate(fromDate), AppHelper.FormatQuotedDate(toDate))
            Dim table As DataTable = DataAccess2.FillDataTable(_queryText, CallerVerifier.GetString2(-1144031639))
            ' The primary key lets BuildStadioReport call Rows.Find. Setting it throws if the
            ' query returns duplicate or null keys, and the method then alerts and returns
            ' Nothing.
            table.PrimaryKey = New DataColumn() {table.Columns(CallerVerifier.GetString2(-1144101327))}
            ' The zero default means every share stays zero when the total is not positive.
            DataAccess.AddDecimalColumn(table, CallerVerifier.GetString2(-1144880197), True, String.Empty, Decimal.Zero, 3)
            ' The total is reset because the field is shared with the other loaders and would
            ' otherwise keep their last sum.
            _totalWeight = Nothing
            For Each _currentRow In table.Rows
                _totalWeight += _currentRow(CallerVerifier.GetString2(-1142969010))
            Next
            ' With row values 30, 50 and 20, the total is 100 and the shares are 0.3, 0.5 and 0.2.
            ' A third becomes 0.333333 at six places. A zero or negative total skips the division
            ' entirely.
            If _totalWeight > 0 Then
                For Each _currentRow In table.Rows
                    _currentRow(CallerVerifier.GetString2(-1144880197)) = Math.Round(_currentRow(CallerVerifier.GetString2(-1142969010)) / _totalWeight, 6, MidpointRounding.AwayFromZero)
                Next
            End If
            Return table
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142968044) & ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' StatusLookUp selects the period. A value of 1 uses the whole year in PrimaryLookUp, 2 uses
    ''' the SecondaryLookUp month of that year, and any other value uses the two date editors. The
    ''' comparison period is always the same span one year earlier.
    ''' </summary>
    Private Function BuildStadioReport() As DataTable
        Try
            Dim current As DataTable
            Dim previous As DataTable
            If StatusLookUp.EditValue = 1 Then
                _startFilter = String.Format(CallerVerifier.GetString2(-1142971266), PrimaryLookUp.Text)
                _endFilter = String.Format(CallerVerifier.GetString2(-1142971314), PrimaryLookUp.Text)
                current = LoadStadioTable(_startFilter, _endFilter)
                ' For PrimaryLookUp text "2024" the previous range uses 2023. Text that is not
                ' numeric throws, and the method alerts and returns Nothing.
                _startFilter = String.Format(CallerVerifier.GetString2(-1142971266), (CInt(PrimaryLookUp.Text) - 1).ToString())
                _endFilter = String.Format(CallerVerifier.GetString2(-1142971314), (CInt(PrimaryLookUp.Text) - 1).ToString())
                previous = LoadStadioTable(_startFilter, _endFilter)
            ElseIf StatusLookUp.EditValue = 2 Then
                _startFilter = String.Format(CallerVerifier.GetString2(-1142971298), CInt(SecondaryLookUp.EditValue), PrimaryLookUp.Text)
                ' The end day comes from AppHelper.GetDaysInMonth for this month and year. The
                ' call is repeated with the previous year rather than reusing this day.
                _endFilter = String.Format(CallerVerifier.GetString2(-1142971358), AppHelper.GetDaysInMonth(CByte(SecondaryLookUp.EditValue), CInt(PrimaryLookUp.EditValue)), CInt(SecondaryLookUp.EditValue), PrimaryLookUp.Text)
                current = LoadStadioTable(_startFilter, _endFilter)
                _startFilter = String.Format(CallerVerifier.GetString2(-1142971298), CInt(SecondaryLookUp.EditValue), (CInt(PrimaryLookUp.Text) - 1).ToString())
                _endFilter = String.Format(CallerVerifier.GetString2(-1142971358), AppHelper.GetDaysInMonth(CByte(SecondaryLookUp.EditValue), CInt(PrimaryLookUp.Text) - 1), CInt(SecondaryLookUp.EditValue), (CInt(PrimaryLookUp.Text) - 1).ToString())
                previous = LoadStadioTable(_startFilter, _endFilter)
            Else
                ' The editor texts are passed on unchanged as the two bounds. The previous range
                ' shifts each bound through ShiftDateBackOneYear.
                _startFilter = EndDate.Text
                _endFilter = StartDate.Text
                current = LoadStadioTable(_startFilter, _endFilter)
                _startFilter = ShiftDateBackOneYear(_startFilter)
                _endFilter = ShiftDateBackOneYear(_endFilter)
                previous = LoadStadioTable(_startFilter, _endFilter)
            End If
            ' The ratio column defaults to zero, so it stays zero for rows with no match in the
            ' previous period or a zero previous value.
            DataAccess.AddDecimalColumn(current, CallerVerifier.GetString2(-1142969046), True, String.Empty, Decimal.Zero, 4)
            ' If either load failed, no ratios are computed and current is returned as it stands.
            If current Is Nothing Or previous Is Nothing Then Return current
            For Each _currentRow In current.Rows
                ' The lookup uses the primary key set in LoadStadioTable on the previous table.
                _matchedRow = previous.Rows.Find(_currentRow(CallerVerifier.GetString2(-1144101327)))
                If Not _matchedRow Is Nothing Then
                    If _matchedRow(CallerVerifier.GetString2(-1142969010)) <> 0 Then
                        ' This is a plain ratio: current 150 against previous 120 gives 1.25.
                        _currentRow(CallerVerifier.GetString2(-1142969046)) = Math.Round(_currentRow(CallerVerifier.GetString2(-1142969010)) / _matchedRow(CallerVerifier.GetString2(-1142969010)), 6, MidpointRounding.AwayFromZero)
                    End If
                End If
            Next
            ' Accepting changes leaves the computed values as unmodified rows, so the returned
            ' table carries no pending edits.
            current.AcceptChanges()
            Return current
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460322) & ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' This follows ConfigureStadioGrid but targets FilterGridView, uses a single footer summary
    ''' and widens column -1144743712 to 120.
    ''' </summary>
    Private Sub ConfigureYperGrid()
        Try
            FilterGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            _highlightEditor = GridHelper.CreatePrecisionTextEdit(2, 2)
            FilterGrid.RepositoryItems.Add(_highlightEditor)
            FilterGridView.Columns(CallerVerifier.GetString2(-1142969010)).ColumnEdit = _highlightEditor
            FilterGridView.Columns(CallerVerifier.GetString2(-1144743712)).Width = 120
            GridHelper.FormatColumnAsNumber(FilterGridView, CallerVerifier.GetString2(-1144880197), 2)
            GridHelper.FormatColumnAsNumber(FilterGridView, CallerVerifier.GetString2(-1142969046), 2)
            GridHelper.AddFooterSummary(FilterGridView, CallerVerifier.GetString2(-1142969010), String.Empty, 2)
            GridHelper.SetColumnSummaryFormat(FilterGridView, CallerVerifier.GetString2(-1144880197), String.Empty, 2)
            FilterGridView.Columns(CallerVerifier.GetString2(-1142969010)).AppearanceCell.BackColor = Color.LightGreen
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142967584) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' This mirrors LoadStadioTable, but it queries with _currentRecord.StadioIdExoda, keys on
    ''' column -1142966534, and passes 2 as the last argument when adding the share column.
    ''' </summary>
    Private Function LoadExodaTable(fromDate As String, toDate As String) As DataTable
        Try
            _queryText = String.Format(CallerVerifier.GetString2(-1142967566), _currentRecord.StadioIdExoda, AppHelper.FormatQuotedDate(fromDate), AppHelper.FormatQuotedDate(toDate))
            Dim table As DataTable = DataAccess2.FillDataTable(_queryText, CallerVerifier.GetString2(-1144031639))
            table.PrimaryKey = New DataColumn() {table.Columns(CallerVerifier.GetString2(-1142966534))}
            DataAccess.AddDecimalColumn(table, CallerVerifier.GetString2(-1144880197), True, String.Empty, Decimal.Zero, 2)
            _totalWeight = Nothing
            For Each _currentRow In table.Rows
                _totalWeight += _currentRow(CallerVerifier.GetString2(-1142969010))
            Next
            If _totalWeight > 0 Then
                For Each _currentRow In table.Rows
                    _currentRow(CallerVerifier.GetString2(-1144880197)) = Math.Round(_currentRow(CallerVerifier.GetString2(-1142969010)) / _totalWeight, 6, MidpointRounding.AwayFromZero)
                Next
            End If
            Return table
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142966583) & ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' This uses the same period choice as BuildStadioReport, but with LoadExodaTable. It adds
    ''' three derived columns, fills FourthTextBox and FifthTextBox with both period totals, and
    ''' overwrites FormLauncher.DefaultRate while doing so.
    ''' </summary>
    Private Function BuildWeightedReport() As DataTable
        Try
            Dim current As DataTable
            Dim previous As DataTable
            If StatusLookUp.EditValue = 1 Then
                _startFilter = String.Format(CallerVerifier.GetString2(-1142971266), PrimaryLookUp.Text)
                _endFilter = String.Format(CallerVerifier.GetString2(-1142971314), PrimaryLookUp.Text)
                current = LoadExodaTable(_startFilter, _endFilter)
                _startFilter = String.Format(CallerVerifier.GetString2(-1142971266), (CInt(PrimaryLookUp.Text) - 1).ToString())
                _endFilter = String.Format(CallerVerifier.GetString2(-1142971314), (CInt(PrimaryLookUp.Text) - 1).ToString())
                previous = LoadExodaTable(_startFilter, _endFilter)
            ElseIf StatusLookUp.EditValue = 2 Then
                _startFilter = String.Format(CallerVerifier.GetString2(-1142971298), CInt(SecondaryLookUp.EditValue), PrimaryLookUp.Text)
                _endFilter = String.Format(CallerVerifier.GetString2(-1142971358), AppHelper.GetDaysInMonth(CByte(SecondaryLookUp.EditValue), CInt(PrimaryLookUp.EditValue)), CInt(SecondaryLookUp.EditValue), PrimaryLookUp.Text)
                current = LoadExodaTable(_startFilter, _endFilter)
                _startFilter = String.Format(CallerVerifier.GetString2(-1142971298), CInt(SecondaryLookUp.EditValue), (CInt(PrimaryLookUp.Text) - 1).ToString())
                _endFilter = String.Format(CallerVerifier.GetString2(-1142971358), AppHelper.GetDaysInMonth(CByte(SecondaryLookUp.EditValue), CInt(PrimaryLookUp.Text) - 1), CInt(SecondaryLookUp.EditValue), (CInt(PrimaryLookUp.Text) - 1).ToString())
                previous = LoadExodaTable(_startFilter, _endFilter)
            Else
                _startFilter = EndDate.Text
                _endFilter = StartDate.Text
                current = LoadExodaTable(_startFilter, _endFilter)
                _startFilter = ShiftDateBackOneYear(_startFilter)
                _endFilter = ShiftDateBackOneYear(_endFilter)
                previous = LoadExodaTable(_startFilter, _endFilter)
            End If
            DataAccess.AddDecimalColumn(current, CallerVerifier.GetString2(-1142966587), True, String.Empty, Decimal.Zero, 4)
            ' Each value is scaled by FirstTextBox: a value of 500 with 250 in the box gives 2.
            ' When the box is not positive, the column stays at its zero default.
            If FirstTextBox.EditValue > 0 Then
                For Each _currentRow In current.Rows
                    _currentRow(CallerVerifier.GetString2(-1142966587)) = Math.Round(_currentRow(CallerVerifier.GetString2(-1142969010)) / FirstTextBox.EditValue, 6, MidpointRounding.AwayFromZero)
                Next
            End If
            DataAccess.AddDecimalColumn(current, CallerVerifier.GetString2(-1142969046), True, String.Empty, Decimal.Zero, 3)
            DataAccess.AddDecimalColumn(current, CallerVerifier.GetString2(-1142966598), True, String.Empty, Decimal.Zero, 5)
            If current Is Nothing Or previous Is Nothing Then Return current
            For Each _currentRow In current.Rows
                _matchedRow = previous.Rows.Find(_currentRow(CallerVerifier.GetString2(-1142966534)))
                If Not _matchedRow Is Nothing Then
                    If _matchedRow(CallerVerifier.GetString2(-1142969010)) <> 0 Then
                        ' Unlike the Stadio report, this is a relative change. 150 against 120
                        ' gives 0.25, and 90 against 120 gives -0.25.
                        _currentRow(CallerVerifier.GetString2(-1142969046)) = Math.Round((_currentRow(CallerVerifier.GetString2(-1142969010)) - _matchedRow(CallerVerifier.GetString2(-1142969010))) / _matchedRow(CallerVerifier.GetString2(-1142969010)), 6, MidpointRounding.AwayFromZero)
                    End If
                    If EighthTextBox.EditValue <> 0 Then
                        ' FormLauncher.DefaultRate lives outside this form and is rewritten for
                        ' every matched row. After the loop it holds the value from the last such
                        ' row.
                        FormLauncher.DefaultRate = CDec(_matchedRow(CallerVerifier.GetString2(-1142969010)) / EighthTextBox.EditValue)
                        If FormLauncher.DefaultRate <> 0 Then
                            ' For example, a previous value of 120 with 240 in EighthTextBox gives
                            ' a rate of 0.5. A current scaled value of 0.6 then gives (0.6 - 0.5)
                            ' / 0.5 = 0.2.
                            _currentRow(CallerVerifier.GetString2(-1142966598)) = Math.Round((_currentRow(CallerVerifier.GetString2(-1142966587)) - FormLauncher.DefaultRate) / FormLauncher.DefaultRate, 6, MidpointRounding.AwayFromZero)
                        End If
                    End If
                End If
            Next
            current.AcceptChanges()
            ' Both totals come after the early return, so previous is known to be loaded here.
            FourthTextBox.EditValue = DataAccess.SumColumn(current, CallerVerifier.GetString2(-1142969010))
            FifthTextBox.EditValue = DataAccess.SumColumn(previous, CallerVerifier.GetString2(-1142969010))
            Return current
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460569) & ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Unlike the other two grids, no key column is hidden. The key column is widened, and all four
    ''' derived columns from BuildWeightedReport get two-decimal formatting.
    ''' </summary>
    Private Sub ConfigureExodaGrid()
        Try
            _highlightEditor = GridHelper.CreatePrecisionTextEdit(2, 2)
            SummaryGrid.RepositoryItems.Add(_highlightEditor)
            SummaryGridView.Columns(CallerVerifier.GetString2(-1142969010)).ColumnEdit = _highlightEditor
            SummaryGridView.Columns(CallerVerifier.GetString2(-1142966534)).Width = 120
            GridHelper.FormatColumnAsNumber(SummaryGridView, CallerVerifier.GetString2(-1144880197), 2)
            GridHelper.FormatColumnAsNumber(SummaryGridView, CallerVerifier.GetString2(-1142969046), 2)
            GridHelper.FormatColumnAsNumber(SummaryGridView, CallerVerifier.GetString2(-1142966587), 2)
            GridHelper.FormatColumnAsNumber(SummaryGridView, CallerVerifier.GetString2(-1142966598), 2)
            GridHelper.AddFooterSummary(SummaryGridView, CallerVerifier.GetString2(-1142969010), String.Empty, 2)
            GridHelper.SetColumnSummaryFormat(SummaryGridView, CallerVerifier.GetString2(-1144880197), String.Empty, 2)
            GridHelper.SetColumnSummaryFormat(SummaryGridView, CallerVerifier.GetString2(-1142966587), String.Empty, 2)
            SummaryGridView.Columns(CallerVerifier.GetString2(-1142969010)).AppearanceCell.BackColor = Color.LightGreen
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142966627) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Both dates come first in this query, followed by both stadio ids and
    ''' _currentRecord.ExodoYper_List1.
    ''' </summary>
    Private Function LoadYperTable(fromDate As String, toDate As String) As DataTable
        Try
            _queryText = String.Format(CallerVerifier.GetString2(-1142966680), AppHelper.FormatQuotedDate(fromDate), AppHelper.FormatQuotedDate(toDate), _currentRecord.StadioIdEsoda, _currentRecord.StadioIdExoda, _currentRecord.ExodoYper_List1)
            Dim table As DataTable = DataAccess2.FillDataTable(_queryText, CallerVerifier.GetString2(-1144031639))
            ' An empty result shows its own alert and returns Nothing instead of an empty table.
            ' BuildStadioReport and BuildWeightedReport never call this function, so callers must
            ' handle Nothing themselves.
            If table Is Nothing OrElse table.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143039517), 10000)
                Return Nothing
            End If
            table.PrimaryKey = New DataColumn() {table.Columns(CallerVerifier.GetString2(-1142965602))}
            DataAccess.AddDecimalColumn(table, CallerVerifier.GetString2(-1142965663), True, String.Empty, Decimal.Zero, 3)
            DataAccess.AddDecimalColumn(table, CallerVerifier.GetString2(-1142965690), True, String.Empty, Decimal.Zero, 5)
            DataAccess.AddDecimalColumn(table, CallerVerifier.GetString2(-1142965701), True, String.Empty, Decimal.Zero, 6)
            _totalWeight = Nothing
            For Each _currentRow In table.Rows
                _totalWeight += _currentRow(CallerVerifier.GetString2(-1143035563))
            Next
            ' Both shares divide by the total of column -1143035563. The difference column is
            ' filled only inside this branch, so all three new columns stay zero when that total
            ' is not positive.
            If _totalWeight > 0 Then
                For Each _currentRow In table.Rows
                    ' For a row with values 80 and 30 and a total of 200, the shares are 0.4 and
                    ' 0.15 and the difference is 50.
                    _currentRow(CallerVerifier.GetString2(-1142965663)) = Math.Round(_currentRow(CallerVerifier.GetString2(-1143035563)) / _totalWeight, 6, MidpointRounding.AwayFromZero)
                    _currentRow(CallerVerifier.GetString2(-1142965690)) = Math.Round(_currentRow(CallerVerifier.GetString2(-1142965746)) / _totalWeight, 6, MidpointRounding.AwayFromZero)
                    _currentRow(CallerVerifier.GetString2(-1142965701)) = _currentRow(CallerVerifier.GetString2(-1143035563)) - _currentRow(CallerVerifier.GetString2(-1142965746))
                Next
            End If
            ' Only this loader commits its own rows. The other loaders leave that to the Build
            ' functions.
            table.AcceptChanges()
            Return table
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142965743) & ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Each of these event handlers exports one grid through GridHelper.ExportGridToExcel; this one
    ''' exports DetailGrid.
    ''' </summary>
    Private Sub ShowStadioHint(sender As Object, e As EventArgs)
        GridHelper.ExportGridToExcel(DetailGrid)
    End Sub

    ''' <summary>
    ''' This one exports SummaryGrid, the grid set up by ConfigureExodaGrid.
    ''' </summary>
    Private Sub ShowExodaHint(sender As Object, e As EventArgs)
        GridHelper.ExportGridToExcel(SummaryGrid)
    End Sub

    ''' <summary>
    ''' This one exports FilterGrid, the grid set up by ConfigureYperGrid.
    ''' </summary>
    Private Sub ShowYperHint(sender As Object, e As EventArgs)
        GridHelper.ExportGridToExcel(FilterGrid)
    End Sub

    ''' <summary>
    ''' This one exports ResultGrid, the grid set up by ConfigureStadioGrid.
    ''' </summary>
    Private Sub ShowPeriodHint(sender As Object, e As EventArgs)
        GridHelper.ExportGridToExcel(ResultGrid)
    End Sub
End Class
