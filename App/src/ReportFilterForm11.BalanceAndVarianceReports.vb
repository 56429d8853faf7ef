' Builds the balance and variance reports from SQL results and opens each one in an owned
' GridForm6 window. Each Show handler loads the stored response into _fiscalPeriod, checks it with
' ValidateStadioIds (ShowAllocationReport skips this check), gets a DataTable, then builds a title
' from the two group edits and two label strings. BuildBalanceTable and BuildVarianceTable run one
' query to get a list of names, turn that list into column fragments, run an Esoda query and an
' Exoda query with those fragments, merge the two results, add derived rows and end with a per-row
' total column. The Build methods read _fiscalPeriod's StadioIdEsoda and StadioIdExoda but never
' set the field, so a caller must load it first. _sqlQuery, _reportContext and the label and title
' fields are shared and overwritten by each call.
Partial Public NotInheritable Class ReportFilterForm11
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shows the table from GetOutStageTable. If the table is Nothing or has no rows, it alerts and
    ''' opens nothing; any exception becomes an alert with the exception message appended.
    ''' </summary>
    Private Sub ShowMainReport(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Overwrites the shared _fiscalPeriod. ValidateStadioIds returning False ends the
            ' handler without an alert from this method.
            _fiscalPeriod = PaymentGateway2.LoadStoredResponse()
            If ValidateStadioIds(_fiscalPeriod) = False Then Exit Sub
            Dim CleanProp_ReportDataTable As DataTable = GetOutStageTable()
            If CleanProp_ReportDataTable Is Nothing OrElse CleanProp_ReportDataTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061333), 10000)
                Exit Sub
            End If
            ' Each label is a looked-up prefix plus the value from a helper. GetSelectedCodes also
            ' sets _extraFilter when only some items are checked, and that happens after the table
            ' has been built.
            _dateFromLabel = CallerVerifier.GetString2(-1142953948) & ResolveTagValue()
            _dateToLabel = CallerVerifier.GetString2(-1142953965) & GetSelectedCodes()
            _reportTitle = String.Format(CallerVerifier.GetString2(-1142950763), StadioEpiheiriseonGroupEdit.Text, AmesosSynergatiGroupEdit.Text, _dateFromLabel, _dateToLabel)
            ' The numeric argument after the three Nothing values is 7 here and 8, 9 and 10 in the
            ' other handlers, so it differs for each report. The title is passed twice.
            Dim frm As New GridForm6(CleanProp_ReportDataTable, _reportTitle, 1100, 780, CallerVerifier.GetString2(-1142950904), 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 7, _reportTitle, 0)
            ' AddOwnedForm makes the grid window an owned form, so WinForms minimizes and closes
            ' it together with this form. Show(Me) opens it without blocking.
            Me.AddOwnedForm(frm)
            frm.Show(Me)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143009906) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Widens the base table with one decimal column per distinct id/caption pair from a second
    ''' query. It then fills those columns by primary-key lookup, keeps a running total column, and
    ''' adds a column equal to that total minus an existing column.
    ''' </summary>
    Private Sub ShowAllocationReport(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            _fiscalPeriod = PaymentGateway2.LoadStoredResponse()
            Dim CleanProp_ReportDataTable As DataTable = GetBaseTable()
            If CleanProp_ReportDataTable Is Nothing OrElse CleanProp_ReportDataTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143009916), 10000)
                Exit Sub
            End If
            Dim dt_Data As New DataTable
            ' The two group-edit texts go through AppHelper.FormatQuotedDate. The period filter
            ' comes from whatever _reportContext holds at this point, because this handler does
            ' not refresh it.
            _sqlQuery = String.Format(CallerVerifier.GetString2(-1142950894), AppHelper.FormatQuotedDate(StadioEpiheiriseonGroupEdit.Text), AppHelper.FormatQuotedDate(AmesosSynergatiGroupEdit.Text), _reportContext.GetPeriodFilter())
            dt_Data = DataAccess2.FillDataTable(_sqlQuery, CallerVerifier.GetString2(-1144031639))
            If dt_Data Is Nothing OrElse dt_Data.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143008314), 10000)
                Exit Sub
            End If

            ' KeyValuePair is a structure, so Distinct compares both the integer and the caption.
            ' For example, source pairs (3,"A"), (3,"A") and (5,"B") give two columns.
            Dim ColumnPairs As List(Of KeyValuePair(Of Integer, String)) = dt_Data.AsEnumerable().Select(Function(row) New KeyValuePair(Of Integer, String)(row.Field(Of Integer)(CallerVerifier.GetString2(-1142993338)), row.Field(Of String)(CallerVerifier.GetString2(-1142993347)))).Distinct().ToList()
            ' _rowIndex is the position argument for AddDecimalColumn. Pair columns get 1, 2, …;
            ' the total column gets the next number; the difference column gets -1 instead.
            _rowIndex = 1
            For Each Pair As KeyValuePair(Of Integer, String) In ColumnPairs
                _columnName = CallerVerifier.GetString2(-1143008445) & CStr(Pair.Key)
                _columnCaption = Pair.Value
                DataAccess.AddDecimalColumn(CleanProp_ReportDataTable, _columnName, False, _columnCaption, Decimal.Zero, _rowIndex)
                _rowIndex += 1
            Next
            _columnName = CallerVerifier.GetString2(-1142949612)
            _columnCaption = CallerVerifier.GetString2(-1144376342)
            DataAccess.AddDecimalColumn(CleanProp_ReportDataTable, _columnName, False, _columnCaption, Decimal.Zero, _rowIndex)
            _columnName = CallerVerifier.GetString2(-1143008424)
            _columnCaption = CallerVerifier.GetString2(-1144357670)
            DataAccess.AddDecimalColumn(CleanProp_ReportDataTable, _columnName, False, _columnCaption, Decimal.Zero, -1)

            For Each SourceRow As DataRow In dt_Data.Rows
                ' Rows.Find needs a primary key on the base table; without one, ADO.NET throws and
                ' the Catch below turns that into an alert.
                Dim TargetRow As DataRow = CleanProp_ReportDataTable.Rows.Find(SourceRow(CallerVerifier.GetString2(-1144310298)))
                If TargetRow IsNot Nothing Then
                    TargetRow.BeginEdit()
                    ' Rebuilds the same prefix-plus-id name used when the columns were added, so
                    ' each amount lands in the column for its id.
                    _columnName = CStr(CallerVerifier.GetString2(-1143008445) & SourceRow(CallerVerifier.GetString2(-1142993338)))
                    ' A plain assignment, so if two source rows share a target row and id, the
                    ' later one wins in the id column. Each source row's amount is still added to
                    ' the total on the next line.
                    TargetRow(_columnName) = SourceRow(CallerVerifier.GetString2(-1144031158))
                    TargetRow(CallerVerifier.GetString2(-1142949612)) = TargetRow(CallerVerifier.GetString2(-1142949612)) + SourceRow(CallerVerifier.GetString2(-1144031158))
                    TargetRow.EndEdit()
                Else
                    ' A source row with no matching target row only raises an alert. The loop goes
                    ' on, so several unmatched rows give several alerts.
                    GridHelper.ShowTimedAlert(String.Format(CallerVerifier.GetString2(-1142949125), SourceRow(CallerVerifier.GetString2(-1144310298))), 10000)
                End If
            Next

            For Each Dataitem As DataRow In CleanProp_ReportDataTable.Rows
                Dataitem.BeginEdit()
                ' Runs after every amount is placed. For example, a total of 150 and an existing
                ' amount of 100 give 50.
                Dataitem(CallerVerifier.GetString2(-1143008424)) = Dataitem(CallerVerifier.GetString2(-1142949612)) - Dataitem(CallerVerifier.GetString2(-1144845480))
                Dataitem.EndEdit()
            Next
            ' AcceptChanges clears the row states that the edits left behind, so the grid gets a
            ' table with no pending changes.
            CleanProp_ReportDataTable.AcceptChanges()

            _reportTitle = String.Format(CallerVerifier.GetString2(-1142949242), StadioEpiheiriseonGroupEdit.Text, AmesosSynergatiGroupEdit.Text)
            Dim frm As New GridForm6(CleanProp_ReportDataTable, _reportTitle, 1100, 750, String.Empty, 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 8, _reportTitle, 0)
            Me.AddOwnedForm(frm)
            frm.Show(Me)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143009906) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing after an alert on any missing result or exception. On success the table
    ''' holds the Esoda rows plus a summary row, the Exoda rows plus a summary row, then a
    ''' difference row, with a total column added at the end.
    ''' </summary>
    Public Function BuildBalanceTable(ByVal RunForEkptosis As Boolean) As DataTable
        Try
            ' _reportContext is refreshed here and later supplies GetPeriodFilter to both amount
            ' queries.
            _reportContext = ReadFilterSettings()
            If _reportContext Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142997700), 10000)
                Return Nothing
            End If
            Dim dt_Data_1 As New DataTable
            _sqlQuery = String.Format(CallerVerifier.GetString2(-1142949363), AppHelper.FormatQuotedDate(StadioEpiheiriseonGroupEdit.Text), AppHelper.FormatQuotedDate(AmesosSynergatiGroupEdit.Text))
            dt_Data_1 = DataAccess2.FillDataTable(_sqlQuery, CallerVerifier.GetString2(-1144031639))
            If dt_Data_1 Is Nothing OrElse dt_Data_1.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142953674), 10000)
                Return Nothing
            End If
            ' Making this column the key requires its values to be unique; a duplicate throws and
            ' is reported by the Catch.
            dt_Data_1.PrimaryKey = New DataColumn() {dt_Data_1.Columns(CallerVerifier.GetString2(-1144310298))}

            Dim ColumnsList As List(Of String) = dt_Data_1.AsEnumerable().Select(Function(r) r.Field(Of String)(CallerVerifier.GetString2(-1144310298))).Distinct().ToList
            ' Wraps each name in a looked-up prefix and suffix, then joins them with a separator.
            ' The result is the last argument of both amount queries.
            Dim ColumnsString As String = String.Join(CallerVerifier.GetString2(-1144120393), ColumnsList.Select(Function(clm) CallerVerifier.GetString2(-1144185877) & clm & CallerVerifier.GetString2(-1144186110)))

            ' Builds one format fragment per name, with the name filling both placeholders, joined
            ' by the separator plus a line break. For example, names X and Y give two lines.
            Dim SumOfColumnsString As String = String.Join(CallerVerifier.GetString2(-1144120393) & Environment.NewLine, ColumnsList.Select(Function(clm) String.Format(CallerVerifier.GetString2(-1142992922), clm, clm)))

            _sqlQuery = String.Format(CallerVerifier.GetString2(-1142949120), SumOfColumnsString, _fiscalPeriod.StadioIdEsoda, AppHelper.FormatQuotedDate(StadioEpiheiriseonGroupEdit.Text), AppHelper.FormatQuotedDate(AmesosSynergatiGroupEdit.Text), _reportContext.GetPeriodFilter(), ColumnsString)
            dt_Data_1 = DataAccess2.FillDataTable(_sqlQuery, CallerVerifier.GetString2(-1144031639))
            If dt_Data_1 Is Nothing OrElse dt_Data_1.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142963728), 10000)
                Return Nothing
            End If

            ' The key on the label column lets FindRowByKey find the summary rows later. It also
            ' means a duplicate label added to this table throws.
            dt_Data_1.PrimaryKey = New DataColumn() {dt_Data_1.Columns(CallerVerifier.GetString2(-1142963849))}
            Dim Row As DataRow = dt_Data_1.NewRow
            Row(CallerVerifier.GetString2(-1142963849)) = CallerVerifier.GetString2(-1142963874)

            For Each Column As DataColumn In dt_Data_1.Columns
                ' Only columns whose name contains the looked-up substring are treated as amount
                ' columns; key and label columns are left empty in the summary row.
                If Column.ColumnName.Contains(CallerVerifier.GetString2(-1144104199)) Then
                    Dim SumAmount As Decimal = Decimal.Zero
                    For Each Dataitem As DataRow In dt_Data_1.Rows
                        ' Sums only the rows returned by the query, because the summary row is
                        ' added after the loop.
                        SumAmount += AppHelper.RoundToPlaces(Dataitem(Column), -1)
                    Next
                    Row(Column.ColumnName) = SumAmount
                End If
            Next
            dt_Data_1.Rows.Add(Row)
            dt_Data_1.AcceptChanges()

            ' Same steps as for the first result, but with StadioIdExoda, its own query text and
            ' its own summary label.
            _sqlQuery = String.Format(CallerVerifier.GetString2(-1142963907), SumOfColumnsString, _fiscalPeriod.StadioIdExoda, AppHelper.FormatQuotedDate(StadioEpiheiriseonGroupEdit.Text), AppHelper.FormatQuotedDate(AmesosSynergatiGroupEdit.Text), _reportContext.GetPeriodFilter(), ColumnsString)
            Dim dt_Data_2 As DataTable = DataAccess2.FillDataTable(_sqlQuery, CallerVerifier.GetString2(-1144031639))
            If dt_Data_2 Is Nothing OrElse dt_Data_2.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142962629), 10000)
                Return Nothing
            End If

            dt_Data_2.PrimaryKey = New DataColumn() {dt_Data_2.Columns(CallerVerifier.GetString2(-1142963849))}
            Row = dt_Data_2.NewRow
            Row(CallerVerifier.GetString2(-1142963849)) = CallerVerifier.GetString2(-1142962246)

            For Each Column As DataColumn In dt_Data_2.Columns
                If Column.ColumnName.Contains(CallerVerifier.GetString2(-1144104199)) Then
                    Dim SumAmount As Decimal = Decimal.Zero
                    For Each Dataitem As DataRow In dt_Data_2.Rows
                        SumAmount += AppHelper.RoundToPlaces(Dataitem(Column), -1)
                    Next
                    Row(Column.ColumnName) = SumAmount
                End If
            Next
            dt_Data_2.Rows.Add(Row)
            dt_Data_2.AcceptChanges()

            ' Only the column counts are compared. ImportRow then copies values by column name,
            ' and because of the label key, a label present in both results throws a constraint
            ' error, which the Catch reports.
            If dt_Data_1.Columns.Count = dt_Data_2.Columns.Count Then
                For Each Dataitem As DataRow In dt_Data_2.Rows
                    dt_Data_1.ImportRow(Dataitem)
                Next
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142962279), 10000)
                Return Nothing
            End If

            dt_Data_1.AcceptChanges()
            dt_Data_2.Dispose()

            ' Both summary rows are looked up by their labels. If either is missing, the method
            ' stops before the difference row is added.
            Dim Receipts As DataRow = SqlClauseBuilder.FindRowByKey(dt_Data_1, CallerVerifier.GetString2(-1142963849), CallerVerifier.GetString2(-1142963874))
            Dim Ekrostika As DataRow = SqlClauseBuilder.FindRowByKey(dt_Data_1, CallerVerifier.GetString2(-1142963849), CallerVerifier.GetString2(-1142962246))

            If Receipts Is Nothing Or Ekrostika Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142962408), 10000)
                Return Nothing
            End If

            Row = dt_Data_1.NewRow
            Row(CallerVerifier.GetString2(-1142963849)) = CallerVerifier.GetString2(-1142962041)

            For Each Column As DataColumn In dt_Data_1.Columns
                If Column.ColumnName.Contains(CallerVerifier.GetString2(-1144104199)) Then
                    ' For example, 1000 in the Esoda summary and 400 in the Exoda summary give 600
                    ' in that column.
                    Row(Column.ColumnName) = Receipts(Column) - Ekrostika(Column)
                End If
            Next
            dt_Data_1.Rows.Add(Row)

            dt_Data_1.AcceptChanges()
            ' The total column is added after all rows exist, so the loop below fills it for the
            ' data rows, the two summary rows and the difference row.
            DataAccess.AddDecimalColumn(dt_Data_1, CallerVerifier.GetString2(-1144376342), True, String.Empty, Decimal.Zero, -1)

            For Each Dataitem As DataRow In dt_Data_1.Rows
                Dataitem.BeginEdit()
                Dim Athroisma As Decimal = Decimal.Zero
                For Each clm As DataColumn In dt_Data_1.Columns
                    If clm.ColumnName.Contains(CallerVerifier.GetString2(-1144104199)) Then
                        Athroisma += AppHelper.RoundToPlaces(Dataitem(clm), -1)
                    End If
                Next
                ' Sums the amount columns of each row and rounds to two places, away from zero, so
                ' 12.345 becomes 12.35.
                Dataitem(CallerVerifier.GetString2(-1144376342)) = Math.Round(Athroisma, 2, MidpointRounding.AwayFromZero)
                Dataitem.EndEdit()
            Next
            dt_Data_1.AcceptChanges()

            Return dt_Data_1
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142962080) & ex.Message.ToString(), 10000)
            Return Nothing
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Uses the same flow as ShowMainReport, but the table comes from BuildBalanceTable, which
    ''' needs _fiscalPeriod loaded on the line before it.
    ''' </summary>
    Private Sub ShowBalanceReport(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            _fiscalPeriod = PaymentGateway2.LoadStoredResponse()
            If ValidateStadioIds(_fiscalPeriod) = False Then Exit Sub

            Dim dt_Data As DataTable = BuildBalanceTable(False)
            If dt_Data Is Nothing OrElse dt_Data.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061333), 10000)
                Exit Sub
            End If
            _dateFromLabel = CallerVerifier.GetString2(-1142953948) & ResolveTagValue()
            _dateToLabel = CallerVerifier.GetString2(-1142953965) & GetSelectedCodes()
            _reportTitle = String.Format(CallerVerifier.GetString2(-1142962063), StadioEpiheiriseonGroupEdit.Text, AmesosSynergatiGroupEdit.Text, _dateFromLabel, _dateToLabel)
            Dim frm As New GridForm6(dt_Data, _reportTitle, 1100, 780, CallerVerifier.GetString2(-1142961690), 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 9, _reportTitle, 0)
            Me.AddOwnedForm(frm)
            frm.Show(Me)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143009906) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Like BuildBalanceTable, but rows are keyed by an integer id plus a second numeric column.
    ''' For each id that has both a title row and a label row, it adds a row marked 3 that holds
    ''' label minus title for every amount column.
    ''' </summary>
    Public Function BuildVarianceTable(ByVal RunForEkptosis As Boolean) As DataTable
        Dim Filter As RowMatchFilter = Nothing
        Try
            _reportContext = ReadFilterSettings()
            If _reportContext Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142997700), 10000)
                Return Nothing
            End If
            Dim dt_Data_1 As New DataTable
            _sqlQuery = String.Format(CallerVerifier.GetString2(-1142949363), AppHelper.FormatQuotedDate(StadioEpiheiriseonGroupEdit.Text), AppHelper.FormatQuotedDate(AmesosSynergatiGroupEdit.Text))
            dt_Data_1 = DataAccess2.FillDataTable(_sqlQuery, CallerVerifier.GetString2(-1144031639))
            If dt_Data_1 Is Nothing OrElse dt_Data_1.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142953674), 10000)
                Return Nothing
            End If
            dt_Data_1.PrimaryKey = New DataColumn() {dt_Data_1.Columns(CallerVerifier.GetString2(-1144310298))}

            Dim ColumnsList As List(Of String) = dt_Data_1.AsEnumerable().Select(Function(row) row.Field(Of String)(CallerVerifier.GetString2(-1144310298))).Distinct().ToList
            Dim ColumnsString As String = String.Join(CallerVerifier.GetString2(-1144120393), ColumnsList.Select(Function(clm) CallerVerifier.GetString2(-1144185877) & clm & CallerVerifier.GetString2(-1144186110)))

            Dim SumOfColumnsString As String = String.Join(CallerVerifier.GetString2(-1144120393) & Environment.NewLine, ColumnsList.Select(Function(clm) String.Format(CallerVerifier.GetString2(-1142992922), clm, clm)))

            _sqlQuery = String.Format(CallerVerifier.GetString2(-1142961668), SumOfColumnsString, _fiscalPeriod.StadioIdEsoda, AppHelper.FormatQuotedDate(StadioEpiheiriseonGroupEdit.Text), AppHelper.FormatQuotedDate(AmesosSynergatiGroupEdit.Text), _reportContext.GetPeriodFilter(), ColumnsString)
            dt_Data_1 = DataAccess2.FillDataTable(_sqlQuery, CallerVerifier.GetString2(-1144031639))
            If dt_Data_1 Is Nothing OrElse dt_Data_1.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142963728), 10000)
                Return Nothing
            End If
            ' The two-column key means an Esoda row and an Exoda row with the same pair would
            ' collide on ImportRow below.
            dt_Data_1.PrimaryKey = New DataColumn() {dt_Data_1.Columns(CallerVerifier.GetString2(-1142992954)), dt_Data_1.Columns(CallerVerifier.GetString2(-1142960523))}

            _sqlQuery = String.Format(CallerVerifier.GetString2(-1142960571), SumOfColumnsString, _fiscalPeriod.StadioIdExoda, AppHelper.FormatQuotedDate(StadioEpiheiriseonGroupEdit.Text), AppHelper.FormatQuotedDate(AmesosSynergatiGroupEdit.Text), _reportContext.GetPeriodFilter(), ColumnsString)
            Dim dt_Data_2 As DataTable = DataAccess2.FillDataTable(_sqlQuery, CallerVerifier.GetString2(-1144031639))
            If dt_Data_2 Is Nothing OrElse dt_Data_2.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142962629), 10000)
                Return Nothing
            End If
            dt_Data_2.PrimaryKey = New DataColumn() {dt_Data_2.Columns(CallerVerifier.GetString2(-1142992954)), dt_Data_2.Columns(CallerVerifier.GetString2(-1142960523))}

            If dt_Data_1.Columns.Count = dt_Data_2.Columns.Count Then
                For Each Dataitem As DataRow In dt_Data_2.Rows
                    dt_Data_1.ImportRow(Dataitem)
                Next
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142962279), 10000)
                Return Nothing
            End If

            ' Sorting DefaultView changes only the order seen by the view and anything bound to
            ' it. The loops below still walk Rows in the order they were added.
            Dim SortedView As DataView = dt_Data_1.DefaultView
            SortedView.Sort = CallerVerifier.GetString2(-1142958880)
            dt_Data_1.AcceptChanges()
            dt_Data_2.Dispose()

            ' Field(Of Integer) throws on a null id, and the Catch turns that into an alert.
            Dim IdList As List(Of Integer) = dt_Data_1.AsEnumerable().Select(Function(row) row.Field(Of Integer)(CallerVerifier.GetString2(-1142992954))).Distinct().ToList
            For Each CurrentId As Integer In IdList
                ' A new RowMatchFilter is built for each id and given the previous one. Its two
                ' predicates pick the first title row and the first label row for RowId.
                Filter = New RowMatchFilter(Filter)
                Filter.RowId = CurrentId
                Dim TitleRow As DataRow = dt_Data_1.AsEnumerable().FirstOrDefault(New Func(Of DataRow, Boolean)(AddressOf Filter.MatchesIdAndTitle))
                Dim LabelRow As DataRow = dt_Data_1.AsEnumerable().FirstOrDefault(New Func(Of DataRow, Boolean)(AddressOf Filter.MatchesIdAndLabel))
                ' An id that lacks either row gets no added row.
                If TitleRow IsNot Nothing AndAlso LabelRow IsNot Nothing Then
                    Dim Row As DataRow = dt_Data_1.NewRow
                    Row(CallerVerifier.GetString2(-1142992954)) = Filter.RowId
                    Row(CallerVerifier.GetString2(-1142958883)) = TitleRow(CallerVerifier.GetString2(-1142958883))
                    Row(CallerVerifier.GetString2(-1144074188)) = CallerVerifier.GetString2(-1142958930)
                    ' The second key column gets 3, so the new key is (id, 3); if that pair
                    ' already exists, Rows.Add throws.
                    Row(CallerVerifier.GetString2(-1142960523)) = 3
                    For Each clmName As String In ColumnsList
                        ' The names come from the first query, so a name that is not a column of
                        ' the merged table is skipped.
                        If dt_Data_1.Columns.Contains(clmName) Then
                            ' A null amount counts as zero. For example, label 500 and title 350
                            ' give 150; a null title gives 500.
                            Dim LabelAmount As Decimal = If(LabelRow.IsNull(clmName), Decimal.Zero, Convert.ToDecimal(LabelRow(clmName)))
                            Dim TitleAmount As Decimal = If(TitleRow.IsNull(clmName), Decimal.Zero, Convert.ToDecimal(TitleRow(clmName)))
                            Row(clmName) = LabelAmount - TitleAmount
                        End If
                    Next
                    dt_Data_1.Rows.Add(Row)
                End If
            Next

            SortedView = dt_Data_1.DefaultView
            ' Sorts the view again after the added rows, so they appear in the view's order and
            ' not at the end.
            SortedView.Sort = CallerVerifier.GetString2(-1142958961)
            dt_Data_1.AcceptChanges()
            DataAccess.AddDecimalColumn(dt_Data_1, CallerVerifier.GetString2(-1144376342), True, String.Empty, Decimal.Zero, -1)

            For Each Dataitem As DataRow In dt_Data_1.Rows
                Dataitem.BeginEdit()
                Dim Athroisma As Decimal = Decimal.Zero
                For Each clm As DataColumn In dt_Data_1.Columns
                    If clm.ColumnName.Contains(CallerVerifier.GetString2(-1144104199)) Then
                        Athroisma += AppHelper.RoundToPlaces(Dataitem(clm), -1)
                    End If
                Next
                ' Uses the same row total as in BuildBalanceTable: amount columns summed and
                ' rounded to two places, away from zero.
                Dataitem(CallerVerifier.GetString2(-1144376342)) = Math.Round(Athroisma, 2, MidpointRounding.AwayFromZero)
                Dataitem.EndEdit()
            Next
            dt_Data_1.AcceptChanges()

            Return dt_Data_1
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142962080) & ex.Message.ToString(), 10000)
            Return Nothing
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Uses the same flow as ShowBalanceReport, with BuildVarianceTable and its own title format
    ''' and window number 10.
    ''' </summary>
    Private Sub ShowVarianceReport(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            _fiscalPeriod = PaymentGateway2.LoadStoredResponse()
            If ValidateStadioIds(_fiscalPeriod) = False Then Exit Sub
            Dim CleanProp_ReportDataTable As DataTable = BuildVarianceTable(False)
            If CleanProp_ReportDataTable Is Nothing OrElse CleanProp_ReportDataTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061333), 10000)
                Exit Sub
            End If
            _dateFromLabel = CallerVerifier.GetString2(-1142953948) & ResolveTagValue()
            _dateToLabel = CallerVerifier.GetString2(-1142953965) & GetSelectedCodes()
            _reportTitle = String.Format(CallerVerifier.GetString2(-1142958953), StadioEpiheiriseonGroupEdit.Text, AmesosSynergatiGroupEdit.Text, _dateFromLabel, _dateToLabel)
            Dim frm As New GridForm6(CleanProp_ReportDataTable, _reportTitle, 1100, 780, CallerVerifier.GetString2(-1144099316), 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 10, _reportTitle, 0)
            Me.AddOwnedForm(frm)
            frm.Show(Me)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143009906) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns text for the checked items of the list control. A fixed string covers nothing
    ''' checked and another covers everything checked. Otherwise it returns the concatenated result
    ''' of a query over the checked values.
    ''' </summary>
    Private Function GetSelectedCodes() As String
        Try
            ' An EditValue of Nothing makes ToString throw; the bare Catch then returns an empty
            ' string.
            If DT_checkedIListBoxControl_AansV_product_transfer_status.EditValue.ToString.Length = 0 Then
                GetSelectedCodes = CallerVerifier.GetString2(-1143014879) : Exit Function
            End If
            ' Counts items by splitting on a comma. For example, "4,7" gives 2, and if the list
            ' has 5 items, the partial branch runs.
            _selectedCount = CShort(DT_checkedIListBoxControl_AansV_product_transfer_status.EditValue.ToString.Split(Chr(44)).Length)
            If _selectedCount <> DT_checkedIListBoxControl_AansV_product_transfer_status.Properties.Items.Count Then
                ' _extraFilter is set only in this branch; when all items are checked, it keeps
                ' its earlier value.
                _extraFilter = CallerVerifier.GetString2(-1144074022) & DT_checkedIListBoxControl_AansV_product_transfer_status.EditValue.ToString & CallerVerifier.GetString2(-1144100262)
                _sqlQuery = String.Format(CallerVerifier.GetString2(-1142959074), DT_checkedIListBoxControl_AansV_product_transfer_status.EditValue.ToString)
                GetSelectedCodes = DataAccess2.ConcatenateColumn(_sqlQuery, CallerVerifier.GetString2(-1144066343), False)
            Else
                GetSelectedCodes = CallerVerifier.GetString2(-1142958677)
            End If

        Catch
            Return String.Empty
        End Try

    End Function

End Class
