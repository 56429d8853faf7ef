' Builds a table that compares one period with the same period a year earlier, and opens chart
' windows over the form's grids. BuildComparisonTable turns the StatusLookUp mode into two filter
' strings and loads a table for them. It then shifts both filters back a year with
' ShiftDateBackOneYear, loads a second table, and writes a per-row ratio of current to earlier
' values into the first. It fills the summary text boxes either from column sums or, in mode 2,
' through FillEditorsFromRow. UpdateInputState enables only the inputs each mode reads,
' ConfigureGrid styles DetailGridView, and the OnOpen handlers hand a grid's DataTable to
' ChartForm or DataChartForm.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class BalanceComparisonForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns the current-period table with the ratio column filled, or Nothing after showing an
    ''' alert when any step throws. It also writes _startFilter and _endFilter, which end up holding
    ''' the shifted, year-earlier values, and leaves _matchedRow pointing at the last row looked up.
    ''' </summary>
    Private Function BuildComparisonTable() As DataTable
        Try
            ' Mode 1 formats both filters from the primary lookup's text alone, and mode 2 also
            ' uses the secondary lookup. Any other mode takes the two date editors' text as is;
            ' these are the same inputs that UpdateInputState enables for each mode.
            If StatusLookUp.EditValue = 1 Then
                _startFilter = String.Format(CallerVerifier.GetString2(-1142971266), PrimaryLookUp.Text)
                _endFilter = String.Format(CallerVerifier.GetString2(-1142971314), PrimaryLookUp.Text)
            ElseIf StatusLookUp.EditValue = 2 Then
                _startFilter = String.Format(CallerVerifier.GetString2(-1142971298), CInt(SecondaryLookUp.EditValue), PrimaryLookUp.Text)
                ' The end filter's first argument comes from AppHelper.GetDaysInMonth, called with
                ' the secondary value and the primary value. So the secondary lookup's value must
                ' convert to Byte and the primary lookup's value to Integer, or the Catch below
                ' returns Nothing.
                _endFilter = String.Format(CallerVerifier.GetString2(-1142971358), AppHelper.GetDaysInMonth(CByte(SecondaryLookUp.EditValue), CInt(PrimaryLookUp.EditValue)), CInt(SecondaryLookUp.EditValue), PrimaryLookUp.Text)
            Else
                _startFilter = EndDate.Text
                _endFilter = StartDate.Text
            End If
            Dim ins_history As DataTable = LoadYperTable(_startFilter, _endFilter)
            ' Both filters must be in the exact format that ShiftDateBackOneYear parses. A filter
            ' that doesn't match throws ArgumentException there, which ends this method through
            ' the Catch with an alert.
            _startFilter = ShiftDateBackOneYear(_startFilter)
            _endFilter = ShiftDateBackOneYear(_endFilter)
            Dim sol_history As DataTable = LoadYperTable(_startFilter, _endFilter)
            ' Adds the ratio column to the current table before the loop writes into it.
            ' ConfigureGrid later formats a column under the same name string.
            DataAccess.AddDecimalColumn(ins_history, CallerVerifier.GetString2(-1142969046), True, String.Empty, Decimal.Zero, 7)
            If ins_history Is Nothing Or sol_history Is Nothing Then Return ins_history
            ' Rows.Find looks up by primary key, so sol_history must come back from LoadYperTable
            ' with a primary key on the column that each current row supplies. Without one, Find
            ' throws MissingPrimaryKeyException and the whole comparison fails.
            For Each _currentRow In ins_history.Rows
                _matchedRow = sol_history.Rows.Find(_currentRow.Item(CallerVerifier.GetString2(-1142965602)))
                ' Rows with no earlier match, or whose earlier value is zero, are skipped and keep
                ' whatever value AddDecimalColumn gave the new column. This also avoids dividing
                ' by zero.
                If _matchedRow IsNot Nothing AndAlso _matchedRow.Item(CallerVerifier.GetString2(-1142965701)) <> 0 Then
                    ' For example, a current value of 150 against an earlier value of 120 gives
                    ' 1.25. A ratio of 2/3 is rounded to 6 places, away from zero, giving
                    ' 0.666667.
                    _currentRow.Item(CallerVerifier.GetString2(-1142969046)) = Math.Round(_currentRow.Item(CallerVerifier.GetString2(-1142965701)) / _matchedRow.Item(CallerVerifier.GetString2(-1142965701)), 6, MidpointRounding.AwayFromZero)
                End If
            Next
            ' Commits the ratio edits so that the rows no longer count as modified in the returned
            ' table.
            ins_history.AcceptChanges()
            ' Modes 1 and 3 show totals over the whole period, with the current sums in
            ' First/Second and the year-earlier sums in Eighth/Seventh. Mode 2 instead shows one
            ' row per table. Any other mode value leaves all four boxes unchanged.
            If StatusLookUp.EditValue = 1 Or StatusLookUp.EditValue = 3 Then
                FirstTextBox.EditValue = DataAccess.SumColumn(ins_history, CallerVerifier.GetString2(-1143035563))
                EighthTextBox.EditValue = DataAccess.SumColumn(sol_history, CallerVerifier.GetString2(-1143035563))
                SecondTextBox.EditValue = DataAccess.SumColumn(ins_history, CallerVerifier.GetString2(-1142965746))
                SeventhTextBox.EditValue = DataAccess.SumColumn(sol_history, CallerVerifier.GetString2(-1142965746))
            ElseIf StatusLookUp.EditValue = 2 Then
                FillEditorsFromRow(ins_history, FirstTextBox, SecondTextBox)
                FillEditorsFromRow(sol_history, EighthTextBox, SeventhTextBox)
            End If
            Return ins_history
        Catch ex As Exception
            ' The message is the fixed prefix plus the exception text. Callers see only the
            ' Nothing return value.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460567) & ex.Message.ToString, 10 * 1000)
            Return Nothing
        End Try
    End Function

    Private Sub OnPreviewClick(sender As Object, e As EventArgs)
        ' Exports HistoryGrid, whichever grid is in view.
        GridHelper.ExportGridToExcel(HistoryGrid)
    End Sub

    ''' <summary>
    ''' Opens a ChartForm over DetailGrid's table. Every ChartForm launcher in this file passes the
    ''' same key to FormLauncher.ActivateOwnedForm. So when that call returns True for one grid's
    ''' chart, no chart is created for any other grid either.
    ''' </summary>
    Private Sub OnOpenFirstGridReport(sender As Object, e As EventArgs)
        Try
            ' TryCast yields Nothing when the grid is bound to something other than a DataTable.
            ' That Nothing goes to the form's constructor unchanged.
            Dim dt As DataTable = TryCast(DetailGrid.DataSource, DataTable)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142965277)) Then
                Dim yeni As New ChartForm(dt, CallerVerifier.GetString2(-1142965297), CallerVerifier.GetString2(-1144310298), CallerVerifier.GetString2(-1143035563), 1024, 728, True)
                ' Making the new window an owned form of this one is what lets
                ' ActivateOwnedForm(Me, ...) find it on a later click.
                AddOwnedForm(yeni)
                yeni.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142965342) + ex.Message.ToString, 10 * 1000)
        End Try
    End Sub

    ''' <summary>
    ''' The DataChartForm launchers all share a second key string, different from the ChartForm key.
    ''' As a result, one chart window and one detail window can be open at the same time.
    ''' </summary>
    Private Sub OnOpenFirstDetailReport(sender As Object, e As EventArgs)
        Try
            Dim dt As DataTable = TryCast(DetailGrid.DataSource, DataTable)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142965314)) Then
                Dim yeni As New DataChartForm(dt, CallerVerifier.GetString2(-1142965297), CallerVerifier.GetString2(-1144310298), CallerVerifier.GetString2(-1143035563), 1024, 728, True)
                AddOwnedForm(yeni)
                yeni.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142965350) + ex.Message.ToString, 10 * 1000)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the DetailGrid chart, but over HistoryGrid with its own title and column
    ''' arguments.
    ''' </summary>
    Private Sub OnOpenSecondGridReport(sender As Object, e As EventArgs)
        Try
            Dim dt As DataTable = TryCast(HistoryGrid.DataSource, DataTable)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142965277)) Then
                Dim yeni As New ChartForm(dt, CallerVerifier.GetString2(-1142965353), CallerVerifier.GetString2(-1144046671), CallerVerifier.GetString2(-1142957684), 1024, 728, True)
                AddOwnedForm(yeni)
                yeni.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142965342) + ex.Message.ToString, 10 * 1000)
        End Try
    End Sub

    ''' <summary>
    ''' HistoryGrid counterpart of the detail-report launcher, using the same column arguments as
    ''' the HistoryGrid chart.
    ''' </summary>
    Private Sub OnOpenSecondDetailReport(sender As Object, e As EventArgs)
        Try
            Dim dt As DataTable = TryCast(HistoryGrid.DataSource, DataTable)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142965314)) Then
                Dim yeni As New DataChartForm(dt, CallerVerifier.GetString2(-1142965430), CallerVerifier.GetString2(-1144046671), CallerVerifier.GetString2(-1142957684), 1024, 728, True)
                AddOwnedForm(yeni)
                yeni.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142965350) + ex.Message.ToString, 10 * 1000)
        End Try
    End Sub

    ''' <summary>
    ''' SummaryGrid, FilterGrid and ResultGrid each get a chart and a detail launcher, and all three
    ''' pass the same third column argument.
    ''' </summary>
    Private Sub OnOpenThirdGridReport(sender As Object, e As EventArgs)
        Try
            Dim dt As DataTable = TryCast(SummaryGrid.DataSource, DataTable)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142965277)) Then
                Dim yeni As New ChartForm(dt, CallerVerifier.GetString2(-1142965447), CallerVerifier.GetString2(-1142966534), CallerVerifier.GetString2(-1142969010), 1024, 728, True)
                AddOwnedForm(yeni)
                yeni.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142965342) + ex.Message.ToString, 10 * 1000)
        End Try
    End Sub

    Private Sub OnOpenThirdDetailReport(sender As Object, e As EventArgs)
        Try
            Dim dt As DataTable = TryCast(SummaryGrid.DataSource, DataTable)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142965314)) Then
                Dim yeni As New DataChartForm(dt, CallerVerifier.GetString2(-1142965447), CallerVerifier.GetString2(-1142966534), CallerVerifier.GetString2(-1142969010), 1024, 728, True)
                AddOwnedForm(yeni)
                yeni.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142965350) + ex.Message.ToString, 10 * 1000)
        End Try
    End Sub

    Private Sub OnOpenFourthGridReport(sender As Object, e As EventArgs)
        Try
            Dim dt As DataTable = TryCast(FilterGrid.DataSource, DataTable)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142965277)) Then
                Dim yeni As New ChartForm(dt, CallerVerifier.GetString2(-1142958418), CallerVerifier.GetString2(-1144743712), CallerVerifier.GetString2(-1142969010), 1024, 728, True)
                AddOwnedForm(yeni)
                yeni.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142965342) + ex.Message.ToString, 10 * 1000)
        End Try
    End Sub

    Private Sub OnOpenFourthDetailReport(sender As Object, e As EventArgs)
        Try
            Dim dt As DataTable = TryCast(FilterGrid.DataSource, DataTable)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142965314)) Then
                Dim yeni As New DataChartForm(dt, CallerVerifier.GetString2(-1142958418), CallerVerifier.GetString2(-1144743712), CallerVerifier.GetString2(-1142969010), 1024, 728, True)
                AddOwnedForm(yeni)
                yeni.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142965350) + ex.Message.ToString, 10 * 1000)
        End Try
    End Sub

    Private Sub OnOpenFifthGridReport(sender As Object, e As EventArgs)
        Try
            Dim dt As DataTable = TryCast(ResultGrid.DataSource, DataTable)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142965277)) Then
                Dim yeni As New ChartForm(dt, CallerVerifier.GetString2(-1142965474), CallerVerifier.GetString2(-1142969037), CallerVerifier.GetString2(-1142969010), 1024, 728, True)
                AddOwnedForm(yeni)
                yeni.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142965342) + ex.Message.ToString, 10 * 1000)
        End Try
    End Sub

    Private Sub OnOpenFifthDetailReport(sender As Object, e As EventArgs)
        Try
            Dim dt As DataTable = TryCast(ResultGrid.DataSource, DataTable)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142965314)) Then
                Dim yeni As New DataChartForm(dt, CallerVerifier.GetString2(-1142965474), CallerVerifier.GetString2(-1142969037), CallerVerifier.GetString2(-1142969010), 1024, 728, True)
                AddOwnedForm(yeni)
                yeni.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142965350) + ex.Message.ToString, 10 * 1000)
        End Try
    End Sub

    ''' <summary>
    ''' A second detail view over HistoryGrid that charts a different column from
    ''' OnOpenSecondDetailReport.
    ''' </summary>
    Private Sub OnOpenSixthDetailReport(sender As Object, e As EventArgs)
        Try
            Dim dt As DataTable = TryCast(HistoryGrid.DataSource, DataTable)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142965314)) Then
                Dim yeni As New DataChartForm(dt, CallerVerifier.GetString2(-1142965045), CallerVerifier.GetString2(-1144046671), CallerVerifier.GetString2(-1144887269), 1024, 728, True)
                AddOwnedForm(yeni)
                yeni.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142965350) + ex.Message.ToString, 10 * 1000)
        End Try
    End Sub

    ''' <summary>
    ''' The seventh and eighth launchers, together with the first detail launcher, give DetailGrid
    ''' one DataChartForm for each of the three columns that ConfigureGrid colours.
    ''' </summary>
    Private Sub OnOpenSeventhDetailReport(sender As Object, e As EventArgs)
        Try
            Dim dt As DataTable = TryCast(DetailGrid.DataSource, DataTable)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142965314)) Then
                Dim yeni As New DataChartForm(dt, CallerVerifier.GetString2(-1142965106), CallerVerifier.GetString2(-1144310298), CallerVerifier.GetString2(-1142965746), 1024, 728, True)
                AddOwnedForm(yeni)
                yeni.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142965350) + ex.Message.ToString, 10 * 1000)
        End Try
    End Sub

    Private Sub OnOpenEighthDetailReport(sender As Object, e As EventArgs)
        Try
            Dim dt As DataTable = TryCast(DetailGrid.DataSource, DataTable)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142965314)) Then
                Dim yeni As New DataChartForm(dt, CallerVerifier.GetString2(-1142965169), CallerVerifier.GetString2(-1144310298), CallerVerifier.GetString2(-1142965701), 1024, 728, True)
                AddOwnedForm(yeni)
                yeni.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142965350) + ex.Message.ToString, 10 * 1000)
        End Try
    End Sub

    ''' <summary>
    ''' Disables all four inputs first and then enables only what the selected mode reads. A mode
    ''' other than 1 or 2 falls to the date editors, matching the Else branch in
    ''' BuildComparisonTable. Exceptions are discarded.
    ''' </summary>
    Private Sub UpdateInputState(sender As Object, e As EventArgs) Handles StatusLookUp.EditValueChanged
        Try
            PrimaryLookUp.Enabled = False
            SecondaryLookUp.Enabled = False
            EndDate.Enabled = False
            StartDate.Enabled = False
            If StatusLookUp.EditValue = 1 Then
                PrimaryLookUp.Enabled = True
            ElseIf StatusLookUp.EditValue = 2 Then
                PrimaryLookUp.Enabled = True
                SecondaryLookUp.Enabled = True
            Else
                EndDate.Enabled = True
                StartDate.Enabled = True
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the row whose primary key equals the secondary lookup's value and copies two of its
    ''' columns into the given editors. For example, if no row has that key, both editors show 0
    ''' rather than keeping the previous figures. It overwrites the shared _matchedRow field, and it
    ''' needs the same primary key on dt that BuildComparisonTable relies on.
    ''' </summary>
    Private Sub FillEditorsFromRow(ByVal dt As DataTable, ByVal valueEdit As TextEdit, ByVal costEdit As TextEdit)
        Try
            _matchedRow = dt.Rows.Find(SecondaryLookUp.EditValue)
            If _matchedRow Is Nothing Then
                valueEdit.EditValue = 0
                costEdit.EditValue = 0
            Else
                valueEdit.EditValue = _matchedRow.Item(CallerVerifier.GetString2(-1143035563))
                costEdit.EditValue = _matchedRow.Item(CallerVerifier.GetString2(-1142965746))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142965198) + ex.Message.ToString, 10 * 1000)
        End Try
    End Sub

    Private Sub ConfigureGrid()
        Try
            ' One repository editor is shared by the three value columns, so any change to it
            ' affects all of them.
            _highlightEditor = GridHelper.CreatePrecisionTextEdit(2, 2)
            DetailGrid.RepositoryItems.Add(_highlightEditor)
            ' Hides the lookup-key column that BuildComparisonTable matches rows on. Each named
            ' column must exist in the bound view, or the setup stops at the first missing one and
            ' shows the alert.
            DetailGridView.Columns(CallerVerifier.GetString2(-1142965602)).Visible = False
            DetailGridView.Columns(CallerVerifier.GetString2(-1143035563)).ColumnEdit = _highlightEditor
            DetailGridView.Columns(CallerVerifier.GetString2(-1142965746)).ColumnEdit = _highlightEditor
            DetailGridView.Columns(CallerVerifier.GetString2(-1142965701)).ColumnEdit = _highlightEditor

            GridHelper.FormatColumnAsNumber(DetailGridView, CallerVerifier.GetString2(-1142965663), 2)
            GridHelper.FormatColumnAsNumber(DetailGridView, CallerVerifier.GetString2(-1142965690), 2)
            ' This name string is the ratio column that BuildComparisonTable adds. The view must
            ' already show a table built there, or the formatting here cannot find the column.
            GridHelper.FormatColumnAsNumber(DetailGridView, CallerVerifier.GetString2(-1142969046), 2)

            DetailGridView.Columns(CallerVerifier.GetString2(-1142965746)).Caption = CallerVerifier.GetString2(-1142957789)

            DetailGridView.Columns(CallerVerifier.GetString2(-1142965663)).Caption = CallerVerifier.GetString2(-1144873051)
            ' Both of these columns receive the same caption.
            DetailGridView.Columns(CallerVerifier.GetString2(-1142965690)).Caption = CallerVerifier.GetString2(-1144873051)

            ' Footer totals go only on the three value columns, while the two formatted columns
            ' get only a summary format.
            GridHelper.AddFooterSummary(DetailGridView, CallerVerifier.GetString2(-1143035563), String.Empty, 2)
            GridHelper.AddFooterSummary(DetailGridView, CallerVerifier.GetString2(-1142965746), String.Empty, 2)
            GridHelper.AddFooterSummary(DetailGridView, CallerVerifier.GetString2(-1142965701), String.Empty, 2)

            GridHelper.SetColumnSummaryFormat(DetailGridView, CallerVerifier.GetString2(-1142965663), String.Empty, 2)
            GridHelper.SetColumnSummaryFormat(DetailGridView, CallerVerifier.GetString2(-1142965690), String.Empty, 2)

            ' Each value column gets a fixed background colour, which matches the columns the
            ' seventh and eighth detail launchers and the first detail launcher chart.
            DetailGridView.Columns(CallerVerifier.GetString2(-1143035563)).AppearanceCell.BackColor = Color.LightGreen
            DetailGridView.Columns(CallerVerifier.GetString2(-1142965746)).AppearanceCell.BackColor = Color.LightCoral
            DetailGridView.Columns(CallerVerifier.GetString2(-1142965701)).AppearanceCell.BackColor = Color.LightBlue
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142965236) + ex.Message.ToString, 10 * 1000)
        End Try
    End Sub

    ''' <summary>
    ''' Parses and re-formats with one format string under the invariant culture, so the output has
    ''' the same shape as the input. AddYears(-1) moves 29 February to 28 February. Text that does
    ''' not match the format throws ArgumentException instead of returning a value.
    ''' </summary>
    Public Function ShiftDateBackOneYear(ByVal dateText As String) As String
        Dim parsed As Date
        If Date.TryParseExact(dateText, CallerVerifier.GetString2(-1144116678), Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, parsed) Then
            Return parsed.AddYears(-1).ToString(CallerVerifier.GetString2(-1144116678))
        Else
            Throw New ArgumentException(CallerVerifier.GetString2(-1142965229))
        End If
    End Function

End Class
