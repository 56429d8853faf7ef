' Builds the model and stage reports for this form and opens each one in a GridForm6 window owned
' by the form. Each getter reads the filter settings into _reportContext and queries model detail,
' model head or stage tables by model, kind, company and branch. It then keys the rows and adds
' computed decimal columns. Each menu-click handler reloads _fiscalPeriod, calls one getter and
' shows the result. The methods share fields (_reportContext, _fiscalPeriod, _sqlQuery,
' _reportTitle, _columnName, _rowIndex), so the stage and pivot getters need _fiscalPeriod loaded
' before they run, and OnPivotReportClick needs the _reportContext that GetPercentageTable just
' set. Failures show a ten-second timed alert and end in Nothing or an early return, not in an
' exception.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Spreadsheet

Partial Public NotInheritable Class ReportFilterForm11
    Inherits XtraForm

#Region "Trimhnia"
    '' Data

    Public Function GetPercentageTable() As DataTable
        ' Returns the model's detail rows with two computed columns. FxubCalc is each row's share
        ' of the GrammesPano total, and FxusCalc is GrammesPano minus GrammesKato. It returns
        ' Nothing after an alert when no filter context can be read, when the query gives no rows,
        ' or when any step throws.
        Try
            ' The context is kept in the shared field, not a local, because OnPivotReportClick
            ' reads its branch after this function returns.
            _reportContext = ReadFilterSettings()

            ' A Nothing context means no user was selected; the alert asks for one and the caller
            ' receives Nothing.
            If (_reportContext Is Nothing) Then
                GridHelper.ShowTimedAlert("Δεν επιλέξατε Χρήστη, επιλέξτε χρήστη.", 10000)
                Return Nothing
            End If

            Dim detailTable As New DataTable

            ' FlDetailAttrId joins ModelId, Selida and Seira with '|' into one string key, e.g.
            ' model 5, page 2, row 7 give "5|2|7", and it becomes the primary key below. COALESCE
            ' replaces missing layout values with fixed defaults, so GrammesPano and GrammesKato
            ' are never null in the sums that follow. The filter values are written into the SQL
            ' text by String.Format, with kindEdit and companyEdit passed through
            ' AppHelper.FormatQuotedDate first.
            _sqlQuery = String.Format("SELECT ModelDetail.ModelId, ModelDetail.EidosId, ModelDetail.Selida, ModelDetail.Seira, ModelDetail.Stili, ModelDetail.IdSundesis, ModelDetail.SxolioSelidas, ModelDetail.Typos, ModelDetail.MonoSquery, ModelDetail.Query, ModelDetail.FormulaExpr, " + _
             "CAST(ModelDetail.ModelId AS NVARCHAR(MAX)) + '|' + CAST(ModelDetail.Selida AS NVARCHAR(MAX)) + '|' + CAST(ModelDetail.Seira AS NVARCHAR(MAX)) AS FlDetailAttrId, " + _
             "COALESCE(ModelDetail.Grammi,0) AS Grammi, COALESCE(ModelDetail.Stili,22) AS Stili, COALESCE(ModelDetail.GrammesPano,0) AS GrammesPano, COALESCE(ModelDetail.StiliPano,0) AS StiliPano, COALESCE(ModelDetail.GrammesKato,1000) AS GrammesKato, COALESCE(ModelDetail.StiliKato,22) AS StiliKato, COALESCE(ModelDetail.AutosinxPlatos,1) AS AutosinxPlatos, COALESCE(ModelDetail.AutoFit,1) AS AutoFit " + _
             "FROM ModelDetail WHERE ModelDetail.ModelId = '{0}' AND ModelDetail.EidosId = '{1}' AND ModelDetail.IdEtaireias = '{2}' AND ModelDetail.IdYpokatastimatos = '{3}' ORDER BY ModelDetail.Selida, ModelDetail.Seira", _
             _reportContext.GetModelId(), AppHelper.FormatQuotedDate(kindEdit.Text), AppHelper.FormatQuotedDate(companyEdit.Text), _reportContext.GetBranchId())

            detailTable = DataAccess2.FillDataTable(_sqlQuery, "ReportData")
            ' A load that returned Nothing and one that returned zero rows both end here with the
            ' same alert.
            If detailTable Is Nothing OrElse detailTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("Παρουσιάστηκε Σφάλμα στην ανάγνωση δεδομένων.", 10000)
                Return Nothing
            End If

            '' Primary key
            detailTable.PrimaryKey = New DataColumn() {detailTable.Columns("FlDetailAttrId")}

            '' Add Columns
            DataAccess.AddDecimalColumn(detailTable, "FxubCalc", True, String.Empty, 0, -1)
            ' Both computed columns exist before the loop fills them; here the last argument is
            ' -1, where GetComparisonTable passes 6 and 7.
            DataAccess.AddDecimalColumn(detailTable, "FxusCalc", True, String.Empty, 0, -1)

            '' Calculate ammounts
            Dim ysTotPcs As Decimal = GridHelper.SumDataTableColumn(detailTable, "GrammesPano")
            ' The total is taken once, before the loop, so every share uses the same denominator:
            ' GrammesPano values 30 and 70 give a total of 100 and shares 0.3 and 0.7. A zero
            ' total, e.g. when every GrammesPano was null and so coalesced to 0, gives every row a
            ' share of 0 instead of a division by zero.
            For Each row As DataRow In detailTable.Rows
                row.BeginEdit()
                ' Shares are rounded to four places away from zero, so a third becomes 0.3333 and
                ' the rounded shares need not add up to exactly 1.
                row("FxubCalc") = If(ysTotPcs = 0, 0D, Math.Round((row("GrammesPano") / ysTotPcs), 4, MidpointRounding.AwayFromZero))
                ' A null GrammesKato was coalesced to 1000, so a row with GrammesPano 30 and no
                ' GrammesKato gets 30 - 1000 = -970.
                row("FxusCalc") = Math.Round((row("GrammesPano") - row("GrammesKato")), 2, MidpointRounding.AwayFromZero)
                row.EndEdit()
            Next
            ' AcceptChanges marks the computed values as original, so the returned table carries
            ' no pending row edits.
            detailTable.AcceptChanges()

            Return detailTable
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα / Error:" + ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function

    Public Function GetBaseTable() As System.Data.DataTable
        ' Returns the model head rows for the current filter, keyed by FlModelId, which joins
        ' ModelId, company and branch with '|'. No columns are computed. Like the other getters,
        ' it refreshes _reportContext and returns Nothing after an alert on a missing context, an
        ' empty result or an exception.
        Try
            _reportContext = ReadFilterSettings()

            If (_reportContext Is Nothing) Then
                GridHelper.ShowTimedAlert("Δεν επιλέξατε Χρήστη, επιλέξτε χρήστη.", 10000)
                Return Nothing
            End If

            Dim headTable As New DataTable

            _sqlQuery = String.Format("SELECT ModelHead.ModelId, ModelHead.EidosId, ModelHead.IdEtaireias, ModelHead.IdYpokatastimatos, ModelHead.OnomasiaModel, ModelHead.PerigrafiModel, ModelHead.TipModel, ModelHead.SxolioModel, ModelHead.DateInput, " +
            "(CAST(ModelHead.ModelId AS NVARCHAR(MAX)) + '|' + CAST(ModelHead.IdEtaireias AS NVARCHAR(MAX)) + '|' + CAST(ModelHead.IdYpokatastimatos AS NVARCHAR(MAX))) AS FlModelId " +
            "From ModelHead WHERE ModelHead.ModelId = '{0}' AND ModelHead.EidosId = '{1}' AND ModelHead.IdEtaireias = '{2}' AND ModelHead.IdYpokatastimatos = '{3}'", _
            _reportContext.GetModelId(), AppHelper.FormatQuotedDate(kindEdit.Text), AppHelper.FormatQuotedDate(companyEdit.Text), _reportContext.GetBranchId())

            headTable = DataAccess2.FillDataTable(_sqlQuery, "ReportData")
            If headTable Is Nothing OrElse headTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("Παρουσιάστηκε Σφάλμα στην ανάγνωση δεδομένων.", 10000)
                Return Nothing
            End If

            '' Primary key
            headTable.PrimaryKey = New DataColumn() {headTable.Columns("FlModelId")}

            '' Accept
            headTable.AcceptChanges()

            Return headTable
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα / Error:" + ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function

    Private Sub OnSummaryReportClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        ' Shows the percentage table for the current filter in a report window titled with the
        ' kind and company texts.
        Try
            ' _fiscalPeriod is reloaded on every click so that any later step reads the stored
            ' values current at that moment.
            _fiscalPeriod = PaymentGateway2.LoadStoredResponse()

            '' Load Data
            Dim reportTable As DataTable = GetPercentageTable()
            If reportTable Is Nothing OrElse reportTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("Παρουσιάστηκε πρόβλημα στην φόρτωση δεδομένων.", 10000)
                Return
            End If

            _reportTitle = String.Format("{0} {1}", kindEdit.Text, companyEdit.Text)

            ' The trailing arguments here are 2 and 0; the pivot report passes 3 and the
            ' ExodoMisthodosia value in the same places.
            Dim gridForm As New GridForm6(reportTable, _reportTitle, 1100, 750, "Menu", 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 2, _reportTitle, 0)
            ' AddOwnedForm keeps the report window in front of this form and closes or minimizes
            ' it together with the form; Show(Me) returns at once, so several report windows can
            ' stay open side by side.
            Me.AddOwnedForm(gridForm)
            gridForm.Show(Me)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα / Error:" + ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub OnPivotReportClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        ' Builds a pivot-style report on top of the percentage table. It adds one decimal column
        ' per distinct stage column in PagiaStilesMetro for the current kind, company and branch,
        ' copies values into those columns, then fills YsN from one chosen column.
        Try
            _fiscalPeriod = PaymentGateway2.LoadStoredResponse()

            '' Load Data
            Dim reportTable As DataTable = GetPercentageTable()
            If reportTable Is Nothing OrElse reportTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("Παρουσιάστηκε πρόβλημα στην φόρτωση δεδομένων.", 10000)
                Return
            End If

            Dim columnTable As New DataTable
            ' The branch comes from _reportContext, which GetPercentageTable has just refreshed;
            ' this query depends on that call having run first.
            _sqlQuery = String.Format("SELECT PagiaStilesMetro.StiliIdML, PagiaStilesMetro.StiliId, PagiaStilesMetro.Perigrafi " +
            "FROM PagiaStilesMetro WHERE PagiaStilesMetro.EidosId = '{0}' AND PagiaStilesMetro.IdEtaireias = '{1}' AND PagiaStilesMetro.IdYpokatastimatos = '{2}'", _
            AppHelper.FormatQuotedDate(kindEdit.Text), AppHelper.FormatQuotedDate(companyEdit.Text), _reportContext.GetBranchId())

            columnTable = DataAccess2.FillDataTable(_sqlQuery, "ReportData")
            If columnTable Is Nothing OrElse columnTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("Παρουσιάστηκε πρόβλημα στην φόρτωση δεδομένων.", 10000)
                Return
            End If

            ' Distinct compares the KeyValuePair structures by key and value, so rows repeating
            ' the same StiliIdML and StiliId produce one column. Field(Of Integer) throws on a
            ' null StiliIdML, and the outer Catch then turns that into an alert.
            Dim columnPairs As List(Of KeyValuePair(Of Integer, String)) = (From stageRow In columnTable Select New KeyValuePair(Of Integer, String)(stageRow.Field(Of Integer)("StiliIdML"), stageRow.Field(Of String)("StiliId"))).Distinct.ToList

            '' Add new Columns
            _rowIndex = 8
            ' Each pair becomes column "C" plus StiliIdML, captioned with StiliId: StiliIdML 12
            ' with StiliId "A1" gives column C12 captioned A1. The last argument starts at 8 and
            ' grows by one per column, so three pairs take 8, 9 and 10.
            For Each pair As KeyValuePair(Of Integer, String) In columnPairs
                _columnName = "C" & pair.Key
                _columnCaption = pair.Value
                DataAccess.AddDecimalColumn(reportTable, _columnName, False, _columnCaption, 0, _rowIndex)
                _rowIndex += 1
            Next
            ' YsN is added after all stage columns with a caption meaning line totals, and its
            ' last argument is -1 rather than the running index.
            _columnName = "YsN"
            _columnCaption = "Σύνολα Γραμμής"
            DataAccess.AddDecimalColumn(reportTable, _columnName, False, _columnCaption, 0, -1)

            '' Edit Table with their values
            For Each sourceRow As DataRow In columnTable.Rows
                ' Find searches the primary key that GetPercentageTable set on FlDetailAttrId. A
                ' miss does not stop the loop; it shows an alert naming the StiliId that has no
                ' row for this model and moves on.
                Dim targetRow As DataRow = reportTable.Rows.Find(sourceRow("StiliId"))
                If Not targetRow Is Nothing Then
                    targetRow.BeginEdit()
                    ' The target column name is rebuilt with the same "C" plus StiliIdML rule used
                    ' when the columns were added, so each source row writes into its own stage
                    ' column.
                    _columnName = "C" & sourceRow("StiliIdML")
                    targetRow(_columnName) = sourceRow("Grammi")
                    targetRow.EndEdit()
                Else
                    GridHelper.ShowTimedAlert(String.Format("Δεν όρισες για το Model αυτό το StiliId:{0}", sourceRow("StiliId")), 10000)
                End If
            Next

            '' Sum rows column
            If _fiscalPeriod.ExodoMisthodosia = 0 Then
                ' A zero ExodoMisthodosia only raises this notice, which says no line quantities
                ' are returned, only the net quantity; the loop below still runs and looks for
                ' column C0.
                GridHelper.ShowTimedAlert("Δεν επιστρέφονται ποσότητες στην γραμμή, αλλά δίνεται η καθαρή ποσότητα.", 10000)
            End If

            ' ExodoMisthodosia picks the column for the line total: a value of 12 reads column
            ' C12, so each row gets YsN = C12 - Pososto.
            _columnName = "C" & _fiscalPeriod.ExodoMisthodosia
            For Each reportRow As DataRow In reportTable.Rows
                reportRow.BeginEdit()
                Try
                    ' Any error on a row, such as the chosen column not existing or a null
                    ' operand, is swallowed. That row's YsN keeps whatever it held, and the
                    ' remaining rows are still processed.
                    reportRow("YsN") = reportRow(_columnName) - reportRow("Pososto")
                Catch
                End Try
                reportRow.EndEdit()
            Next

            '' Accept
            reportTable.AcceptChanges()

            _reportTitle = String.Format("{0} {1}", kindEdit.Text, companyEdit.Text)

            ' Unlike the summary report, the chosen ExodoMisthodosia value is passed on to the
            ' report window as the last argument.
            Dim gridForm As New GridForm6(reportTable, _reportTitle, 1100, 750, "Menu", 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 3, _reportTitle, _fiscalPeriod.ExodoMisthodosia)
            Me.AddOwnedForm(gridForm)
            gridForm.Show(Me)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα / Error:" + ex.Message.ToString(), 10000)
        End Try
    End Sub

    Public Function GetComparisonTable() As DataTable
        ' Returns the model's detail rows with FxubCalc as Grammi minus Stili and FxusCalc as each
        ' row's share of the sum of those differences. It also returns FxubKat and FxusKat, two
        ' extra columns copied from Stili. The alerts and Nothing returns on failure match
        ' GetPercentageTable.
        Try
            _reportContext = ReadFilterSettings()

            If (_reportContext Is Nothing) Then
                GridHelper.ShowTimedAlert("Δεν επιλέξατε Χρήστη, επιλέξτε χρήστη.", 10000)
                Return Nothing
            End If

            Dim detailTable As New DataTable

            ' FxubKat and FxusKat are copies of ModelDetail.Stili taken without COALESCE, so they
            ' stay null wherever Stili is null.
            _sqlQuery = String.Format("SELECT ModelDetail.ModelId, ModelDetail.EidosId, ModelDetail.Selida, ModelDetail.Seira, ModelDetail.Stili, ModelDetail.IdSundesis, ModelDetail.SxolioSelidas, ModelDetail.Typos, ModelDetail.MonoSquery, ModelDetail.Query, ModelDetail.FormulaExpr, " + _
             "CAST(ModelDetail.ModelId AS NVARCHAR(MAX)) + '|' + CAST(ModelDetail.Selida AS NVARCHAR(MAX)) + '|' + CAST(ModelDetail.Seira AS NVARCHAR(MAX)) AS FlDetailAttrId, " + _
             "COALESCE(ModelDetail.Grammi,0) AS Grammi, COALESCE(ModelDetail.Stili,22) AS Stili, COALESCE(ModelDetail.GrammesPano,0) AS GrammesPano, COALESCE(ModelDetail.StiliPano,0) AS StiliPano, COALESCE(ModelDetail.GrammesKato,1000) AS GrammesKato, COALESCE(ModelDetail.StiliKato,22) AS StiliKato, COALESCE(ModelDetail.AutosinxPlatos,1) AS AutosinxPlatos, COALESCE(ModelDetail.AutoFit,1) AS AutoFit, " +
             "ModelDetail.Stili AS FxubKat, ModelDetail.Stili AS FxusKat " +
             "FROM ModelDetail WHERE ModelDetail.ModelId = '{0}' AND ModelDetail.EidosId = '{1}' AND ModelDetail.IdEtaireias = '{2}' AND ModelDetail.IdYpokatastimatos = '{3}' ORDER BY ModelDetail.Selida, ModelDetail.Seira", _
             _reportContext.GetModelId(), AppHelper.FormatQuotedDate(kindEdit.Text), AppHelper.FormatQuotedDate(companyEdit.Text), _reportContext.GetBranchId())

            detailTable = DataAccess2.FillDataTable(_sqlQuery, "ReportData")
            If detailTable Is Nothing OrElse detailTable.Rows.Count = 0 Then
                ' The alert names ModelDetail and the model as the possible sources of the read
                ' failure.
                GridHelper.ShowTimedAlert("Παρουσιάστηκε Σφάλμα στην ανάγνωση δεδομένων απο την ModelDetail ή απο το Model.", 10000)
                Return Nothing
            End If

            '' Primary key
            detailTable.PrimaryKey = New DataColumn() {detailTable.Columns("FlDetailAttrId")}

            '' Add Columns
            DataAccess.AddDecimalColumn(detailTable, "FxubCalc", True, String.Empty, 0, 6)
            ' These two calls pass 6 and 7 as the last argument, where GetPercentageTable passes
            ' -1 for the same columns.
            DataAccess.AddDecimalColumn(detailTable, "FxusCalc", True, String.Empty, 0, 7)

            '' Calculate ammounts
            For Each row As DataRow In detailTable.Rows
                ' First pass: each row's difference, e.g. Grammi 50 and Stili 20 give FxubCalc 30,
                ' rounded to two places away from zero.
                row.BeginEdit()
                row("FxubCalc") = Math.Round((row("Grammi") - row("Stili")), 2, MidpointRounding.AwayFromZero)
                row.EndEdit()
            Next
            ' The first pass must be complete before the total is taken, because every share in
            ' the second pass divides by the sum of all FxubCalc values.
            detailTable.AcceptChanges()

            '' Calculate ammounts 2
            Dim ysTotPcs As Decimal = GridHelper.SumDataTableColumn(detailTable, "FxubCalc")
            ' Differences 30 and 10 give a total of 40 and shares 0.75 and 0.25. Differences of
            ' opposite sign shrink the total, so 30 and -10 give 20 and shares 1.5 and -0.5.
            For Each row As DataRow In detailTable.Rows
                row.BeginEdit()
                row("FxusCalc") = Math.Round((row("FxubCalc") / ysTotPcs), 4, MidpointRounding.AwayFromZero)
                row.EndEdit()
            Next
            detailTable.AcceptChanges()

            Return detailTable
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα / Error:" + ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function

    Private Sub OnComparisonReportClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        ' Shows the comparison table only after the stored stage ids pass ValidateStadioIds.
        Try
            _fiscalPeriod = PaymentGateway2.LoadStoredResponse()

            ' A False result ends the click before any data is read or any window opens.
            If ValidateStadioIds(_fiscalPeriod) = False Then Return

            Dim reportTable As DataTable = GetComparisonTable()
            If reportTable Is Nothing OrElse reportTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("Παρουσιάστηκε πρόβλημα στην φόρτωση δεδομένων.", 10000)
                Return
            End If

            _reportTitle = String.Format("{0} {1}", kindEdit.Text, companyEdit.Text)

            ' The window height here is 780 rather than the 750 used by the summary and pivot
            ' reports, and the trailing argument is 4.
            Dim gridForm As New GridForm6(reportTable, _reportTitle, 1100, 780, "Menu", 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 4, _reportTitle, 0)
            Me.AddOwnedForm(gridForm)
            gridForm.Show(Me)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα / Error:" + ex.Message.ToString(), 10000)
        End Try
    End Sub

    Public Function GetStageTable(ByVal useExpenseStage As Boolean) As DataTable
        ' Returns the StiliId and Perigrafi rows of PagiaStilesMetro whose StiliIdML is
        ' StadioIdExoda when useExpenseStage is True, and StadioIdEsoda otherwise. The rows are
        ' keyed by StiliId. It reads _fiscalPeriod without loading it, so the caller must load
        ' that field first, as both stage handlers do.
        Try
            _reportContext = ReadFilterSettings()

            If (_reportContext Is Nothing) Then
                GridHelper.ShowTimedAlert("Δεν επιλέξατε Χρήστη, επιλέξτε χρήστη.", 10000)
                Return Nothing
            End If

            Dim stageTable As New DataTable

            ' IIf evaluates both properties and returns an Object; String.Format then writes the
            ' chosen stage id into the quoted StiliIdML condition.
            _sqlQuery = String.Format("SELECT PagiaStilesMetro.StiliId, PagiaStilesMetro.Perigrafi " +
            "FROM PagiaStilesMetro WHERE PagiaStilesMetro.StiliIdML = '{0}' AND PagiaStilesMetro.EidosId = '{1}' AND PagiaStilesMetro.IdEtaireias = '{2}' AND PagiaStilesMetro.IdYpokatastimatos = '{3}'", _
             IIf(useExpenseStage = True, _fiscalPeriod.StadioIdExoda, _fiscalPeriod.StadioIdEsoda), AppHelper.FormatQuotedDate(kindEdit.Text), AppHelper.FormatQuotedDate(companyEdit.Text), _reportContext.GetBranchId())

            ' No matching stage rows, e.g. a stage id with no PagiaStilesMetro entries for this
            ' kind, company and branch, ends in an alert and Nothing.
            stageTable = DataAccess2.FillDataTable(_sqlQuery, "ReportData")
            If stageTable Is Nothing OrElse stageTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("Παρουσιάστηκε Σφάλμα στην ανάγνωση δεδομένων.", 10000)
                Return Nothing
            End If

            '' Primary key
            stageTable.PrimaryKey = New DataColumn() {stageTable.Columns("StiliId")}

            '' Accept
            stageTable.AcceptChanges()

            Return stageTable
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα / Error:" + ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function

    Private Sub OnStageInReportClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        ' Shows the stage table built from StadioIdExoda (GetStageTable(True)), after the stage
        ' ids pass ValidateStadioIds.
        Try
            _fiscalPeriod = PaymentGateway2.LoadStoredResponse()

            If ValidateStadioIds(_fiscalPeriod) = False Then Return

            '' Load Data
            Dim reportTable As DataTable = GetStageTable(True)
            If reportTable Is Nothing OrElse reportTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("Παρουσιάστηκε πρόβλημα στην φόρτωση δεδομένων.", 10000)
                Return
            End If

            ' Both labels are built from ResolveTagValue and GetSelectedCodes, kept in shared
            ' fields, and then combined into the bracketed title after the kind and company texts.
            _dateFromLabel = "Ninewn Qnanog : " + ResolveTagValue()
            _dateToLabel = " Hmerominia : " + GetSelectedCodes()
            _reportTitle = String.Format("[{0} {1}] Paxg Nanonvens : {2} {3}", kindEdit.Text, companyEdit.Text, _dateFromLabel, _dateToLabel)

            ' This handler and OnStageOutReportClick pass the same menu text and the same trailing
            ' value 5; only their data and title prefix differ.
            Dim gridForm As New GridForm6(reportTable, _reportTitle, 1100, 780, "Xivloyera Wmpq", 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 5, _reportTitle, 0)
            Me.AddOwnedForm(gridForm)
            gridForm.Show(Me)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα / Error:" + ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub OnStageOutReportClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        ' Same flow as OnStageInReportClick but built from StadioIdEsoda (GetStageTable(False))
        ' and given its own title prefix.
        Try
            _fiscalPeriod = PaymentGateway2.LoadStoredResponse()

            If ValidateStadioIds(_fiscalPeriod) = False Then Return

            '' Load Data
            Dim reportTable As DataTable = GetStageTable(False)
            If reportTable Is Nothing OrElse reportTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("Παρουσιάστηκε πρόβλημα στην φόρτωση δεδομένων.", 10000)
                Return
            End If

            _dateFromLabel = "Ninewn Qnanog : " + ResolveTagValue()
            _dateToLabel = " Hmerominia : " + GetSelectedCodes()
            _reportTitle = String.Format("[{0} {1}] Paxg Wnwes : {2} {3}", kindEdit.Text, companyEdit.Text, _dateFromLabel, _dateToLabel)

            Dim gridForm As New GridForm6(reportTable, _reportTitle, 1100, 780, "Xivloyera Wmpq", 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 5, _reportTitle, 0)
            Me.AddOwnedForm(gridForm)
            gridForm.Show(Me)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα / Error:" + ex.Message.ToString(), 10000)
        End Try
    End Sub

    Public Function GetPivotTable(ByVal useExpenseStage As Boolean) As DataTable
        ' Runs two queries. The first lists the stage codes (StiliId) for the chosen stage. The
        ' second pivots ModelSeiraSelidas.Grammi summed per code for the current model, joined to
        ' the section of its ModelHead row. Sinolo then adds up each row's code columns. It relies
        ' on _fiscalPeriod already being loaded by the caller.
        Try
            _reportContext = ReadFilterSettings()

            If (_reportContext Is Nothing) Then
                GridHelper.ShowTimedAlert("Δεν επιλέξατε Χρήστη, επιλέξτε χρήστη.", 10000)
                Return Nothing
            End If

            Dim stageTable As New DataTable

            ' This query matches GetStageTable and selects the codes that become the pivot's
            ' columns.
            _sqlQuery = String.Format("SELECT PagiaStilesMetro.StiliId, PagiaStilesMetro.Perigrafi " +
            "FROM PagiaStilesMetro WHERE PagiaStilesMetro.StiliIdML = '{0}' AND PagiaStilesMetro.EidosId = '{1}' AND PagiaStilesMetro.IdEtaireias = '{2}' AND PagiaStilesMetro.IdYpokatastimatos = '{3}'", _
             IIf(useExpenseStage = True, _fiscalPeriod.StadioIdExoda, _fiscalPeriod.StadioIdEsoda), AppHelper.FormatQuotedDate(kindEdit.Text), AppHelper.FormatQuotedDate(companyEdit.Text), _reportContext.GetBranchId())

            stageTable = DataAccess2.FillDataTable(_sqlQuery, "ReportData")
            If stageTable Is Nothing OrElse stageTable.Rows.Count = 0 Then
                ' The alert covers both a read failure and a document type whose stages are not
                ' set up, and it asks for that setup.
                GridHelper.ShowTimedAlert("Παρουσιάστηκε Σφάλμα στην ανάγνωση δεδομένων απο την PagiaStilesMetro, ή σου είναι άγνωστο το παραστατικό των χώρων αυτών, θέλει ένα setup στις 2 προσθήκες που έχουν στο Παραστατικό.", 10000)
                Return Nothing
            End If

            '' Primary key
            stageTable.PrimaryKey = New DataColumn() {stageTable.Columns("StiliId")}

            ' Distinct keeps the first occurrence of each code in row order, and that order
            ' becomes the order of the pivot columns.
            Dim stageCodes As List(Of String) = (From stageRow In stageTable Select stageRow.Field(Of String)("StiliId")).Distinct.ToList

            Dim summaryColumns As String = String.Join(",", From code In stageCodes Select "ISNULL(SC." + code + ",0)")
            ' Codes "A" and "B" give "ISNULL(A,0) AS 'A'" and "ISNULL(B,0) AS 'B'" on separate
            ' lines, so a section with no value for a code shows 0 instead of null. The codes go
            ' into the SQL without brackets, so each must read as a column name as it stands.
            Dim pivotColumns As String = String.Join("," + Environment.NewLine, From code In stageCodes Select String.Format("ISNULL({0},0) AS '{1}'", code, code))

            ' Placeholders: {0} is the pivot select list, {1} the stage id, {2} to {4} kind,
            ' company and branch, {5} the model and {6} the comma-joined codes for the PIVOT IN
            ' list. The inner query joins ModelSeiraSelidas to PagiaStilesMetro where
            ' StiliIdKentroKostous equals StiliIdML, and PIVOT sums Grammi per code. The outer
            ' part links the result to ModelHead by model and to Sections by SectionsId, sorted by
            ' SectionsId.
            _sqlQuery = String.Format("SELECT {0}, Sections.SectionsId, Sections.OnomasiaSxeseis " +
                                  "FROM (SELECT PvM.MS AS ModelSel, PvM.Sq AS StiliSq, PvM.Gr AS GrammesSq, PvM.ModelId AS SelModelId From (SELECT ModelSeiraSelidas.ModelSel, PagiaStilesMetro.StiliId AS Sq, ModelSeiraSelidas.Grammi AS Gr, ModelSeiraSelidas.ModelId FROM ModelSeiraSelidas INNER JOIN PagiaStilesMetro ON ModelSeiraSelidas.StiliIdKentroKostous = PagiaStilesMetro.StiliIdML WHERE ModelSeiraSelidas.ModelId = '{5}' AND PagiaStilesMetro.StiliIdML = '{1}' AND ModelSeiraSelidas.EidosId = '{2}' AND ModelSeiraSelidas.IdEtaireias = '{3}' AND ModelSeiraSelidas.IdYpokatastimatos = '{4}') AS PvM PIVOT (SUM(PvM.Gr) FOR PvM.Sq IN ( {6} )) AS pm) AS SC,  " +
                                  "(SELECT ModelHead.ModelId, ModelHead.EidosId, ModelHead.IdEtaireias, ModelHead.IdYpokatastimatos, ModelHead.SectionsId FROM ModelHead WHERE ModelHead.ModelId = '{5}' AND ModelHead.EidosId = '{2}' AND ModelHead.IdEtaireias = '{3}' AND ModelHead.IdYpokatastimatos = '{4}') AS MD,  " +
                                  "Sections Where Sections.EidosId = '{2}' AND Sections.IdEtaireias = '{3}' AND  Sections.IdYpokatastimatos = '{4}' AND Sections.SectionsId = MD.SectionsId AND MD.ModelId = SC.SelModelId Order by Sections.SectionsId",
                                  pivotColumns,
                                  IIf(useExpenseStage = True, _fiscalPeriod.StadioIdExoda, _fiscalPeriod.StadioIdEsoda),
                                  AppHelper.FormatQuotedDate(kindEdit.Text), AppHelper.FormatQuotedDate(companyEdit.Text), _reportContext.GetBranchId(),
                                  _reportContext.GetModelId(), String.Join(",", stageCodes))

            '' Load Data
            stageTable = DataAccess2.FillDataTable(_sqlQuery, "ReportData")
            ' The variable now holds the pivot result, so the StiliId primary key set on the first
            ' table does not carry over.
            If stageTable Is Nothing OrElse stageTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("Παρουσιάστηκε πρόβλημα στην φόρτωση δεδομένων.", 10000)
                Return Nothing
            End If

            '' Add Column
            DataAccess.AddDecimalColumn(stageTable, "Sinolo", True, String.Empty, 0, -1)

            '' Calculate Sum
            Dim rowTotal As Decimal
            ' Sinolo adds only columns whose names contain "SQ_", a case-sensitive match, each
            ' value passed through AppHelper.RoundToPlaces with -1. The sum is then rounded to two
            ' places. With no such column the total stays 0, and since Sinolo's own name lacks
            ' "SQ_" it is never added to itself.
            For Each row As DataRow In stageTable.Rows
                row.BeginEdit()
                ' The running total is reset for each row, so one section's values never carry
                ' into the next.
                rowTotal = 0
                For Each column As DataColumn In stageTable.Columns
                    If column.ColumnName.Contains("SQ_") Then rowTotal = Decimal.Add(rowTotal, AppHelper.RoundToPlaces(row.Item(column), -1))
                Next
                row.Item("Sinolo") = Math.Round(rowTotal, 2, MidpointRounding.AwayFromZero)
                row.EndEdit()
            Next
            stageTable.AcceptChanges()

            Return stageTable
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα / Error:" + ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function

    Private Sub OnPivotInReportClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        ' Shows the pivot built from StadioIdExoda (GetPivotTable(True)), titled like the stage-in
        ' report.
        Try
            _fiscalPeriod = PaymentGateway2.LoadStoredResponse()

            If ValidateStadioIds(_fiscalPeriod) = False Then Return

            '' Load Data
            Dim reportTable As DataTable = GetPivotTable(True)
            If reportTable Is Nothing OrElse reportTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("Παρουσιάστηκε πρόβλημα στην φόρτωση δεδομένων.", 10000)
                Return
            End If

            _dateFromLabel = "Ninewn Qnanog : " + ResolveTagValue()
            _dateToLabel = " Hmerominia : " + GetSelectedCodes()
            _reportTitle = String.Format("[{0} {1}] Paxg Nanonvens : {2} {3}", kindEdit.Text, companyEdit.Text, _dateFromLabel, _dateToLabel)

            ' Both pivot handlers pass the same menu text and trailing value 6, which differ from
            ' the stage reports' 5.
            Dim gridForm As New GridForm6(reportTable, _reportTitle, 1100, 780, "Xnfbavtikovs Qnanog To Wmpq", 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 6, _reportTitle, 0)
            Me.AddOwnedForm(gridForm)
            gridForm.Show(Me)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα / Error:" + ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub OnPivotOutReportClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        ' Same flow as OnPivotInReportClick but built from StadioIdEsoda (GetPivotTable(False))
        ' and titled like the stage-out report.
        Try
            _fiscalPeriod = PaymentGateway2.LoadStoredResponse()

            If ValidateStadioIds(_fiscalPeriod) = False Then Return

            '' Load Data
            Dim reportTable As DataTable = GetPivotTable(False)
            If reportTable Is Nothing OrElse reportTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("Παρουσιάστηκε πρόβλημα στην φόρτωση δεδομένων.", 10000)
                Return
            End If

            _dateFromLabel = "Ninewn Qnanog : " + ResolveTagValue()
            _dateToLabel = " Hmerominia : " + GetSelectedCodes()
            _reportTitle = String.Format("[{0} {1}] Paxg Wnwes : {2} {3}", kindEdit.Text, companyEdit.Text, _dateFromLabel, _dateToLabel)

            Dim gridForm As New GridForm6(reportTable, _reportTitle, 1100, 780, "Xnfbavtikovs Qnanog To Wmpq", 100, 100, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, 6, _reportTitle, 0)
            Me.AddOwnedForm(gridForm)
            gridForm.Show(Me)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα / Error:" + ex.Message.ToString(), 10000)
        End Try
    End Sub

    Public Function GetOutStageTable() As DataTable
        ' Returns the same result as GetStageTable(True): the StiliId and Perigrafi rows for
        ' StadioIdExoda, keyed by StiliId. It reads _fiscalPeriod without loading it, so that
        ' field must already hold the stored values when this runs.
        Try
            _reportContext = ReadFilterSettings()

            If (_reportContext Is Nothing) Then
                GridHelper.ShowTimedAlert("Δεν επιλέξατε Χρήστη, επιλέξτε χρήστη.", 10000)
                Return Nothing
            End If

            Dim stageTable As New DataTable

            _sqlQuery = String.Format("SELECT PagiaStilesMetro.StiliId, PagiaStilesMetro.Perigrafi" + _
             " FROM PagiaStilesMetro WHERE PagiaStilesMetro.StiliIdML = '{0}' AND PagiaStilesMetro.EidosId = '{1}' AND PagiaStilesMetro.IdEtaireias = '{2}' AND PagiaStilesMetro.IdYpokatastimatos = '{3}'", _
             _fiscalPeriod.StadioIdExoda, AppHelper.FormatQuotedDate(kindEdit.Text), AppHelper.FormatQuotedDate(companyEdit.Text), _reportContext.GetBranchId())

            stageTable = DataAccess2.FillDataTable(_sqlQuery, "ReportData")
            If stageTable Is Nothing OrElse stageTable.Rows.Count = 0 Then
                GridHelper.ShowTimedAlert("Παρουσιάστηκε Σφάλμα στην ανάγνωση δεδομένων.", 10000)
                Return Nothing
            End If

            '' Primary key
            stageTable.PrimaryKey = New DataColumn() {stageTable.Columns("StiliId")}

            '' Accept
            stageTable.AcceptChanges()

            Return stageTable
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Σφάλμα / Error:" + ex.Message.ToString(), 10000)
            Return Nothing
        End Try
    End Function

#End Region

End Class
