' Builds grids and summary text boxes that compare a chosen period with the same period one year
' earlier. Loading fills the mode, month and year lookups. Each refresh stores a record in
' _currentRecord, whose ids feed every query, and then rebuilds the grids in a fixed order.
' BuildSummaryTable and BuildAverageTable choose date bounds by mode (whole year, one month, or
' the two date editors) and call a loader for the current and prior-year ranges. They then join
' the two tables on the key column through each table's primary key. Query text, filters, the row
' cursors and _totalWeight are shared fields that each call overwrites, so these methods are not
' reentrant.
Partial Public NotInheritable Class BalanceComparisonForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub OnFormLoad(aa As Object, [as] As EventArgs) Handles MyBase.Load
        Try
            FormLauncher.RestoreFormBounds(Me, 1224, 960)
            ' The Tag keeps the source that is handed to BindLookUpFromFile on the next call.
            StatusLookUp.Tag = CallerVerifier.GetString2(-1142957379)

            GridHelper.BindLookUpFromFile(StatusLookUp, CStr(StatusLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            EndDate.DateTime = Now
            StartDate.DateTime = Now
            ' Mode 1 selects the whole-year branch in both period builders, so a refresh with no
            ' user changes compares full years.
            StatusLookUp.EditValue = 1
            UpdateInputState(Nothing, Nothing)

            ' The month lookup is set to Now.Month, so its key column has to hold month numbers
            ' for that value to select a row.
            Dim dtYears As DataTable = MainMenuHelper.CreateMonthTable

            GridHelper.BindLookUpTable(SecondaryLookUp, dtYears, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144310298), String.Empty, False, 12)
            SecondaryLookUp.EditValue = Now.Month

            AppHelper.LastReportPath = CallerVerifier.GetString2(-1142957071)
            Dim p As DataTable = DataAccess2.FillDataTable(AppHelper.LastReportPath, CallerVerifier.GetString2(-1144031639))
            ' When the year query returns nothing, the load stops here and PrimaryLookUp stays
            ' unbound. Later builds that parse its text then fall into their own catch alerts.
            If p Is Nothing OrElse p.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142953674), 10000)
                Exit Sub
            End If

            ' The key column becomes the primary key, and the lookup is set to Now.Year, so that
            ' column holds year numbers.
            p.PrimaryKey = {p.Columns(CallerVerifier.GetString2(-1144101327))}
            GridHelper.BindLookUpTable(PrimaryLookUp, p, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144310506), String.Empty, False, 10)
            PrimaryLookUp.EditValue = Now.Year

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnRefreshClick(aa As Object, [as] As EventArgs) Handles FirstButton.Click
        Try
            ' The button stays disabled during the reload and is re-enabled in Finally, so a
            ' second click can't start an overlapping reload and a failure can't leave it
            ' disabled.
            FirstButton.Enabled = False
            ' The record is fetched again on every refresh, so each query below uses the ids
            ' current at click time.
            _currentRecord = PaymentGateway2.LoadStoredResponse

            ReloadAllGrids()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144507498) + ex.Message.ToString, 10000)
        Finally
            FirstButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Each grid is unbound and its columns cleared before rebinding, so the view rebuilds its
    ''' columns from the new table. Every configure call comes after its bind because it looks up
    ''' columns by name.
    ''' </summary>
    Private Sub ReloadAllGrids()
        Try
            DetailGrid.DataSource = Nothing
            DetailGridView.Columns.Clear()
            DetailGrid.DataSource = BuildComparisonTable()

            ConfigureGrid()
            SummaryGrid.DataSource = Nothing
            SummaryGridView.Columns.Clear()
            SummaryGrid.DataSource = BuildWeightedReport()

            ConfigureExodaGrid()
            FilterGrid.DataSource = Nothing
            FilterGridView.Columns.Clear()
            FilterGrid.DataSource = BuildStadioReport()
            ConfigureYperGrid()
            ResultGrid.DataSource = Nothing
            ResultGridView.Columns.Clear()
            ResultGrid.DataSource = BuildAverageTable()
            ConfigureStadioGrid()

            HistoryGrid.DataSource = BuildSummaryTable()

            ConfigureGridColumns()

            ' The arithmetic has its own Try, so a failure here doesn't reach the outer catch: the
            ' grids stay bound and the closing alert still shows.
            Try
                ' For example, First 1000 minus Fourth 400 gives Third 600, and Sixth is derived
                ' from Eighth and Fifth in the same way.
                ThirdTextBox.EditValue = FirstTextBox.EditValue - FourthTextBox.EditValue
                SixthTextBox.EditValue = EighthTextBox.EditValue - FifthTextBox.EditValue

                ' All three shares use FirstTextBox as the base, so Second 250 of First 1000 gives
                ' whatever CalculatePercentage returns for 250 over 1000.
                EleventhTextBox.EditValue = DataAccess.CalculatePercentage(SecondTextBox.EditValue, FirstTextBox.EditValue)
                TenthTextBox.EditValue = DataAccess.CalculatePercentage(ThirdTextBox.EditValue, FirstTextBox.EditValue)
                NinthTextBox.EditValue = DataAccess.CalculatePercentage(FourthTextBox.EditValue, FirstTextBox.EditValue)

                ' The change figures pair the boxes First with Eighth, Second with Seventh, Third
                ' with Sixth and Fourth with Fifth, the same pairing used for the two differences
                ' above. Each result is then shaded by its value.
                FifteenthTextBox.EditValue = DataAccess.CalculatePercentChange(FirstTextBox.EditValue, EighthTextBox.EditValue)
                GridHelper.ShadeTextEditByValue(FifteenthTextBox)
                FourteenthTextBox.EditValue = DataAccess.CalculatePercentChange(SecondTextBox.EditValue, SeventhTextBox.EditValue)
                GridHelper.ShadeTextEditByValue(FourteenthTextBox)

                ThirteenthTextBox.EditValue = DataAccess.CalculatePercentChange(ThirdTextBox.EditValue, SixthTextBox.EditValue)
                GridHelper.ShadeTextEditByValue(ThirteenthTextBox)
                TwelfthTextBox.EditValue = DataAccess.CalculatePercentChange(FourthTextBox.EditValue, FifthTextBox.EditValue)
                GridHelper.ShadeTextEditByValue(TwelfthTextBox)
            Catch aaex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142957262) + aaex.Message.ToString, 10000)
            End Try

            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142957311), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100024) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Despite their names, yr and moy are the lower and upper date bounds. Two queries use the
    ''' same bounds and differ only in the kind id from _currentRecord. For each key, the second
    ''' result's column is copied into the first result. Keys with no match keep the first query's
    ''' value.
    ''' </summary>
    Private Function LoadMergedRows(yr As String, moy As String) As DataTable
        Dim reslt, resltBazoume As DataTable
        Try

            _queryText = String.Format(CallerVerifier.GetString2(-1142956864), _currentRecord.StadioIdExoda,
                                         _currentRecord.EpagelmaOdigos, _currentRecord.ExodoMeres_EidosId,
                                         AppHelper.FormatQuotedDate(yr), AppHelper.FormatQuotedDate(moy))

            reslt = DataAccess2.FillDataTable(_queryText, CallerVerifier.GetString2(-1144031639))
            ' The primary key is also what lets BuildSummaryTable call Rows.Find on the prior-year
            ' table this method returns.
            reslt.PrimaryKey = {reslt.Columns(CallerVerifier.GetString2(-1144101327))}

            _queryText = String.Format(CallerVerifier.GetString2(-1142972233), _currentRecord.StadioIdExoda,
                                         _currentRecord.EpagelmaOdigos, _currentRecord.ExodoDian_EidosId,
                                         AppHelper.FormatQuotedDate(yr), AppHelper.FormatQuotedDate(moy))

            resltBazoume = DataAccess2.FillDataTable(_queryText, CallerVerifier.GetString2(-1144031639))

            ' When the second query returns Nothing, the first table is returned without merging.
            ' A Nothing first table fails at the primary-key line and leads to the alert and a
            ' Nothing return.
            If resltBazoume IsNot Nothing Then
                resltBazoume.PrimaryKey = {resltBazoume.Columns(CallerVerifier.GetString2(-1144101327))}

                For Each _currentRow In reslt.Rows
                    _matchedRow = resltBazoume.Rows.Find(_currentRow.Item(CallerVerifier.GetString2(-1144101327)))
                    If _matchedRow IsNot Nothing Then
                        _currentRow(CallerVerifier.GetString2(-1144887269)) = _matchedRow(CallerVerifier.GetString2(-1144887269))
                    End If
                Next

                ' AcceptChanges marks the copied values as unchanged, so the bound table shows no
                ' pending edits.
                reslt.AcceptChanges()

            End If
            Return reslt

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142971284) + ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function


    Private Function BuildSummaryTable() As DataTable
        Dim reslt, reslt2 As DataTable
        Try
            If StatusLookUp.EditValue = 1 Then

                ' Mode 1 builds both bounds from the year text alone. The prior-year pair repeats
                ' the same formats with the year minus one, so PrimaryLookUp.Text must parse as an
                ' integer.
                _startFilter = String.Format(CallerVerifier.GetString2(-1142971266), PrimaryLookUp.Text)

                _endFilter = String.Format(CallerVerifier.GetString2(-1142971314), PrimaryLookUp.Text)

                reslt = LoadMergedRows(_startFilter, _endFilter)

                _startFilter = String.Format(CallerVerifier.GetString2(-1142971266), (CInt(PrimaryLookUp.Text) - 1).ToString)

                _endFilter = String.Format(CallerVerifier.GetString2(-1142971314), (CInt(PrimaryLookUp.Text) - 1).ToString)

                reslt2 = LoadMergedRows(_startFilter, _endFilter)

            ElseIf StatusLookUp.EditValue = 2 Then

                _startFilter = String.Format(CallerVerifier.GetString2(-1142971298), CInt(SecondaryLookUp.EditValue), PrimaryLookUp.Text)

                ' The month's last day is worked out per year. With month 2 selected, the current
                ' and prior bounds call GetDaysInMonth separately for year Y and Y-1, so a leap
                ' year doesn't carry over.
                _endFilter = String.Format(CallerVerifier.GetString2(-1142971358), AppHelper.GetDaysInMonth(CByte(SecondaryLookUp.EditValue), CInt(PrimaryLookUp.EditValue)), CInt(SecondaryLookUp.EditValue), PrimaryLookUp.Text)

                reslt = LoadMergedRows(_startFilter, _endFilter)

                _startFilter = String.Format(CallerVerifier.GetString2(-1142971298), CInt(SecondaryLookUp.EditValue), (CInt(PrimaryLookUp.Text) - 1).ToString)

                _endFilter = String.Format(CallerVerifier.GetString2(-1142971358), AppHelper.GetDaysInMonth(CByte(SecondaryLookUp.EditValue), CInt(PrimaryLookUp.Text) - 1), CInt(SecondaryLookUp.EditValue), (CInt(PrimaryLookUp.Text) - 1).ToString)

                reslt2 = LoadMergedRows(_startFilter, _endFilter)

            Else

                ' The text of EndDate becomes the lower bound and StartDate the upper, and that
                ' pair is passed on to the loader unchanged.
                _startFilter = EndDate.Text
                _endFilter = StartDate.Text

                reslt = LoadMergedRows(_startFilter, _endFilter)

                ' Both bounds are shifted with the same helper, so the prior range keeps the
                ' current range's length.
                _startFilter = ShiftDateBackOneYear(_startFilter)
                _endFilter = ShiftDateBackOneYear(_endFilter)

                reslt2 = LoadMergedRows(_startFilter, _endFilter)

            End If

            ' These two zero-default columns receive the prior-year values. They are added before
            ' the null check, so a current-only result still has the columns the history grid
            ' formats.
            DataAccess.AddDecimalColumn(reslt, CallerVerifier.GetString2(-1142971339), True, String.Empty, Decimal.Zero, 4)
            DataAccess.AddDecimalColumn(reslt, CallerVerifier.GetString2(-1142971370), True, String.Empty, Decimal.Zero, 5)

            ' Or evaluates both sides. If either table is Nothing, the current table is returned
            ' as it is, possibly Nothing.
            If reslt Is Nothing Or reslt2 Is Nothing Then

                Return reslt
            End If

            ' Current keys with no prior-year match keep zeros in the new columns. Prior-year keys
            ' with no current match are dropped.
            For Each _currentRow In reslt.Rows
                _matchedRow = reslt2.Rows.Find(_currentRow.Item(CallerVerifier.GetString2(-1144101327)))
                If _matchedRow IsNot Nothing Then

                    _currentRow(CallerVerifier.GetString2(-1142971339)) = _matchedRow(CallerVerifier.GetString2(-1142957684))
                    _currentRow(CallerVerifier.GetString2(-1142971370)) = _matchedRow(CallerVerifier.GetString2(-1144887269))

                End If
            Next

            reslt.AcceptChanges()

            Return reslt

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144507498) + ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The column names must match those BuildSummaryTable produces. A missing name gives Nothing
    ''' from Columns, throws, and skips the remaining settings. Current-period columns are shaded
    ''' green and prior-period columns blue.
    ''' </summary>
    Private Sub ConfigureGridColumns()
        Try
            HistoryGridView.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            HistoryGridView.Columns(CallerVerifier.GetString2(-1144046671)).Width = 120

            HistoryGridView.Columns(CallerVerifier.GetString2(-1142957684)).Width = 50
            HistoryGridView.Columns(CallerVerifier.GetString2(-1144887269)).Width = 50

            HistoryGridView.Columns(CallerVerifier.GetString2(-1142971339)).Width = 50
            HistoryGridView.Columns(CallerVerifier.GetString2(-1142971370)).Width = 50

            GridHelper.AddFooterSummary(HistoryGridView, CallerVerifier.GetString2(-1142957684), String.Empty, 0)
            GridHelper.AddFooterSummary(HistoryGridView, CallerVerifier.GetString2(-1144887269), String.Empty, 0)
            GridHelper.AddFooterSummary(HistoryGridView, CallerVerifier.GetString2(-1142971339), String.Empty, 0)
            GridHelper.AddFooterSummary(HistoryGridView, CallerVerifier.GetString2(-1142971370), String.Empty, 0)

            HistoryGridView.Columns(CallerVerifier.GetString2(-1142957684)).AppearanceCell.BackColor = Color.LightGreen
            HistoryGridView.Columns(CallerVerifier.GetString2(-1144887269)).AppearanceCell.BackColor = Color.LightGreen
            HistoryGridView.Columns(CallerVerifier.GetString2(-1142971339)).AppearanceCell.BackColor = Color.LightBlue
            HistoryGridView.Columns(CallerVerifier.GetString2(-1142971370)).AppearanceCell.BackColor = Color.LightBlue

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142970917) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The first query filters on StadioIdEsoda, the second on StadioIdExoda and the days kind id,
    ''' and for matching keys one column is copied from the second into the first. The method then
    ''' adds a per-row ratio and each row's share of the column total.
    ''' </summary>
    Private Function LoadAverageRows(years As String, moy As String) As DataTable
        Dim cfopDateDimosix, cfopDateDimosix2 As DataTable
        Try

            _queryText = String.Format(CallerVerifier.GetString2(-1142970924), _currentRecord.StadioIdEsoda,
                                        AppHelper.FormatQuotedDate(years), AppHelper.FormatQuotedDate(moy))

            cfopDateDimosix = DataAccess2.FillDataTable(_queryText, CallerVerifier.GetString2(-1144031639))

            ' This primary key is what BuildAverageTable uses to Find prior-year rows in the table
            ' returned here.
            cfopDateDimosix.PrimaryKey = {cfopDateDimosix.Columns(CallerVerifier.GetString2(-1144101327))}

            _queryText = String.Format(CallerVerifier.GetString2(-1142969992), _currentRecord.StadioIdExoda,
                                         _currentRecord.ExodoMeres_EidosId,
                                         AppHelper.FormatQuotedDate(years), AppHelper.FormatQuotedDate(moy))

            cfopDateDimosix2 = DataAccess2.FillDataTable(_queryText, CallerVerifier.GetString2(-1144031639))

            If cfopDateDimosix2 IsNot Nothing Then
                cfopDateDimosix2.PrimaryKey = {cfopDateDimosix2.Columns(CallerVerifier.GetString2(-1144101327))}

                For Each _currentRow In cfopDateDimosix.Rows

                    _matchedRow = cfopDateDimosix2.Rows.Find(_currentRow.Item(CallerVerifier.GetString2(-1144101327)))
                    If _matchedRow IsNot Nothing Then
                        _currentRow(CallerVerifier.GetString2(-1142957684)) = _matchedRow(CallerVerifier.GetString2(-1142957684))
                    End If
                Next

                cfopDateDimosix.AcceptChanges()
            End If

            DataAccess.AddDecimalColumn(cfopDateDimosix, CallerVerifier.GetString2(-1144880197), True, String.Empty, Decimal.Zero, 3)
            DataAccess.AddDecimalColumn(cfopDateDimosix, CallerVerifier.GetString2(-1142968987), True, String.Empty, Decimal.Zero, 6)
            ' _totalWeight is a field, so it is reset here or the previous call's sum would carry
            ' over.
            _totalWeight = 0
            For Each _currentRow In cfopDateDimosix.Rows
                _totalWeight += _currentRow.Item(CallerVerifier.GetString2(-1142969010))
                ' The ratio is set only when the divisor is positive, so rows with zero keep the
                ' default of 0. For example, 30 over 10 gives 3.
                If _currentRow.Item(CallerVerifier.GetString2(-1142957684)) > 0 Then
                    _currentRow(CallerVerifier.GetString2(-1142968987)) = _currentRow.Item(CallerVerifier.GetString2(-1142969010)) / _currentRow.Item(CallerVerifier.GetString2(-1142957684))
                End If
            Next
            ' Shares need a positive total. For example, rows of 30 and 70 give a total of 100 and
            ' shares of 0.3 and 0.7, rounded to six places with midpoints away from zero. With a
            ' total of 0, every share stays 0.
            If _totalWeight > 0 Then
                For Each _currentRow In cfopDateDimosix.Rows
                    _currentRow(CallerVerifier.GetString2(-1144880197)) = Math.Round(_currentRow.Item(CallerVerifier.GetString2(-1142969010)) / _totalWeight, 6, MidpointRounding.AwayFromZero)
                Next
            End If

            Return cfopDateDimosix

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142968993) + ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The date bounds are chosen exactly as in BuildSummaryTable. For each key, the added column
    ''' holds the current value divided by the matching prior-year value. For example, 150 against
    ''' 120 gives 1.25.
    ''' </summary>
    Private Function BuildAverageTable() As DataTable
        Dim cfopData1, cfopData2 As DataTable
        Try
            If StatusLookUp.EditValue = 1 Then

                _startFilter = String.Format(CallerVerifier.GetString2(-1142971266), PrimaryLookUp.Text)
                _endFilter = String.Format(CallerVerifier.GetString2(-1142971314), PrimaryLookUp.Text)

                cfopData1 = LoadAverageRows(_startFilter, _endFilter)

                _startFilter = String.Format(CallerVerifier.GetString2(-1142971266), (CInt(PrimaryLookUp.Text) - 1).ToString)
                _endFilter = String.Format(CallerVerifier.GetString2(-1142971314), (CInt(PrimaryLookUp.Text) - 1).ToString)

                cfopData2 = LoadAverageRows(_startFilter, _endFilter)

            ElseIf StatusLookUp.EditValue = 2 Then

                _startFilter = String.Format(CallerVerifier.GetString2(-1142971298), CInt(SecondaryLookUp.EditValue), PrimaryLookUp.Text)
                _endFilter = String.Format(CallerVerifier.GetString2(-1142971358), AppHelper.GetDaysInMonth(CByte(SecondaryLookUp.EditValue), CInt(PrimaryLookUp.EditValue)), CInt(SecondaryLookUp.EditValue), PrimaryLookUp.Text)

                cfopData1 = LoadAverageRows(_startFilter, _endFilter)

                _startFilter = String.Format(CallerVerifier.GetString2(-1142971298), CInt(SecondaryLookUp.EditValue), (CInt(PrimaryLookUp.Text) - 1).ToString)
                _endFilter = String.Format(CallerVerifier.GetString2(-1142971358), AppHelper.GetDaysInMonth(CByte(SecondaryLookUp.EditValue), CInt(PrimaryLookUp.Text) - 1), CInt(SecondaryLookUp.EditValue), (CInt(PrimaryLookUp.Text) - 1).ToString)

                cfopData2 = LoadAverageRows(_startFilter, _endFilter)
            Else

                _startFilter = EndDate.Text
                _endFilter = StartDate.Text

                cfopData1 = LoadAverageRows(_startFilter, _endFilter)

                _startFilter = ShiftDateBackOneYear(_startFilter)
                _endFilter = ShiftDateBackOneYear(_endFilter)

                cfopData2 = LoadAverageRows(_startFilter, _endFilter)
            End If

            ' The column is added before the null check, so a current-only result still carries it
            ' with zeros.
            DataAccess.AddDecimalColumn(cfopData1, CallerVerifier.GetString2(-1142969046), True, String.Empty, Decimal.Zero, 4)

            If cfopData1 Is Nothing Or cfopData2 Is Nothing Then
                Return cfopData1
            End If

            For Each _currentRow In cfopData1.Rows
                _matchedRow = cfopData2.Rows.Find(_currentRow.Item(CallerVerifier.GetString2(-1144101327)))
                If _matchedRow IsNot Nothing Then
                    ' A prior-year value of zero, or a key with no prior-year row, leaves the
                    ' column at its default of 0 instead of dividing.
                    If _matchedRow.Item(CallerVerifier.GetString2(-1142969010)) <> 0 Then

                        _currentRow(CallerVerifier.GetString2(-1142969046)) = Math.Round(_currentRow.Item(CallerVerifier.GetString2(-1142969010)) / _matchedRow.Item(CallerVerifier.GetString2(-1142969010)), 6, MidpointRounding.AwayFromZero)

                    End If
                End If
            Next

            cfopData1.AcceptChanges()

            Return cfopData1

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144461037) + ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

End Class
