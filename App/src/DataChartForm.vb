''' <summary>
''' Shows a one-series chart of a caller-supplied DataTable, with one column as the categories and
''' another as the numeric values. The constructor can round the value column in place, then stores
''' the table, column names and starting size. Load restores the saved bounds and fills the
''' export-format and view-type editors. Setting or changing the view-type editor rebuilds the chart
''' through NewChart. The toolbar buttons print-preview or export the chart, and the bounds are
''' saved on close.
''' </summary>
Public NotInheritable Class DataChartForm
    Public Sub New(data As DataTable, ByVal title As String, ByVal argumentColumn As String, ByVal valueColumn As String, Optional formWidth As Int32 = 1024, Optional formHeight As Int32 = 728, Optional roundValues As Boolean = True)
        MyBase.New()
        InitializeComponent()
        ' Rounding changes the caller's own table, not a copy. Math.Round with no mode rounds
        ' halves to even, so 2.5 becomes 2 and 3.5 becomes 4. DBNull cells are skipped. If the
        ' value column is missing, nothing is rounded and no error is raised.
        If roundValues Then
            If data.Columns.Contains(valueColumn) Then
                For Each row As DataRow In data.Rows
                    If Not IsDBNull(row(valueColumn)) Then row(valueColumn) = Math.Round(Convert.ToDecimal(row(valueColumn)), 0)
                Next
            End If
        End If
        ' These fields are read later by NewChart. The table is held by reference, so edits made
        ' to it elsewhere show up when the chart is rebuilt.
        datas = data : Me.Text = title : cotMA = argumentColumn
        cotTEN = valueColumn
        startWidth = formWidth : startHeight = formHeight

    End Sub

    ''' <summary>
    ''' cotMA holds the argument column name and cotTEN holds the value column name, exactly as
    ''' passed to the constructor.
    ''' </summary>
    Private cotMA As String, cotTEN As String, datas As System.Data.DataTable
    Private startWidth As Int32, startHeight As Int32

    Private Sub DataChartForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub DataChartForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The constructor's width and height are handed to RestoreFormBounds, which pairs with
            ' SaveFormBounds in FormClosed.
            FormLauncher.RestoreFormBounds(Me, startWidth, startHeight)
            ' Both editors get their item lists before any value is set. Setting ChartTypeItem
            ' last is what starts the first chart build.
            ChartExporter.FillExportFormatItems(ValueFieldItem.Edit)
            ChartExporter.FillViewTypeItems(ChartTypeItem.Edit)
            ValueFieldItem.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144151532))

            ChartTypeItem.EditValue = CallerVerifier.GetString2(-1144151242)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' This sits in Finally so the form and toolbar are translated even when filling the
            ' editors fails.
            TranslationModule.TranslateForm(Me, Me.ToolbarManager, Nothing)
        End Try

    End Sub


    Private Sub NewChart()

        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

        ' BeginInit batches every change below. EndInit is in Finally so the chart never stays in
        ' init state after an error.
        With ReportChart
            .BeginInit()
            Try

                ' Clearing first means the chart only ever holds the one series built here.
                .Series.Clear()
                Dim series As DevExpress.XtraCharts.Series, viewType As DevExpress.XtraCharts.ViewType = ChartExporter.ParseViewType(ChartTypeItem.EditValue.ToString())
                series = New DevExpress.XtraCharts.Series(CallerVerifier.GetString2(-1143404852), viewType)
                ' Binding to DefaultView means any sort or row filter on that view also applies to
                ' the plotted points.
                series.DataSource = datas.DefaultView
                series.ArgumentDataMember = cotMA
                series.ValueDataMembers.AddRange(cotTEN)
                ' Arguments are treated as distinct categories, so numeric or date-like keys are
                ' not spaced on a numeric or time axis.
                series.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.Qualitative
                series.ValueScaleType = DevExpress.XtraCharts.ScaleType.Numerical
                series.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
                ' The four pie-style view types get a different label pattern from every other
                ' view type.
                If viewType = DevExpress.XtraCharts.ViewType.Pie OrElse viewType = DevExpress.XtraCharts.ViewType.Doughnut OrElse viewType = DevExpress.XtraCharts.ViewType.NestedDoughnut OrElse viewType = DevExpress.XtraCharts.ViewType.Pie3D Then
                    series.Label.TextPattern = CallerVerifier.GetString2(-1144150788)
                Else

                    series.Label.TextPattern = CallerVerifier.GetString2(-1143404902)
                End If
                series.LegendTextPattern = CallerVerifier.GetString2(-1144150846)
                series.ToolTipPointPattern = CallerVerifier.GetString2(-1143404902)
                .Series.Add(series)

                ' Pie, Doughnut and Pie3D get explode settings with a 10 percent offset;
                ' NestedDoughnut gets none.
                If viewType = DevExpress.XtraCharts.ViewType.Pie Then
                    Dim pieView As DevExpress.XtraCharts.PieSeriesView = TryCast(series.View, DevExpress.XtraCharts.PieSeriesView)
                    pieView.ExplodeMode = DevExpress.XtraCharts.PieExplodeMode.UseFilters
                    pieView.ExplodedDistancePercentage = 10
                End If
                If viewType = DevExpress.XtraCharts.ViewType.Doughnut Then
                    Dim pieView As DevExpress.XtraCharts.DoughnutSeriesView = TryCast(series.View, DevExpress.XtraCharts.DoughnutSeriesView)
                    pieView.ExplodeMode = DevExpress.XtraCharts.PieExplodeMode.UseFilters
                    pieView.ExplodedDistancePercentage = 10
                End If
                If viewType = DevExpress.XtraCharts.ViewType.Pie3D Then
                    Dim pieView As DevExpress.XtraCharts.Pie3DSeriesView = TryCast(series.View, DevExpress.XtraCharts.Pie3DSeriesView)
                    pieView.ExplodeMode = DevExpress.XtraCharts.PieExplodeMode.UseFilters
                    pieView.ExplodedDistancePercentage = 10
                End If

                ' Points are ordered by their first value, largest first, regardless of row order
                ' in the table.
                series.SeriesPointsSorting = DevExpress.XtraCharts.SortingMode.Descending
                series.SeriesPointsSortingKey = DevExpress.XtraCharts.SeriesPointKey.Value_1
                ' The formatting index comes from the editor's current text, the same value that
                ' was parsed into viewType above.
                ChartExporter.FormatChartControl(ChartExporter.GetChartTypeIndex(CType(ChartTypeItem.EditValue, String)), series, ReportChart)
                .Legend.Visibility = DevExpress.Utils.DefaultBoolean.True
            Catch ex As Exception
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
            Finally
                .EndInit()
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End Try
        End With

    End Sub

    Private Sub PrintButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintButton.ItemClick
        ReportChart.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' This overload matches the event signature and forwards to NewChart, so each view-type change
    ''' rebuilds the chart.
    ''' </summary>
    Private Sub NewChart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChartTypeItem.EditValueChanged
        NewChart()
    End Sub

    Private Sub RefreshButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RefreshButton.ItemClick
        ' The export format passed here is the ValueFieldItem value, taken from the list filled in
        ' Load.
        ChartExporter.ExportChart(ReportChart, CStr(ValueFieldItem.EditValue), False)
    End Sub
End Class
