' Shows the result of one query as a single chart series in a form whose size and position are
' saved on close and restored on load. The constructor stores the query, title, size and
' multi-series flag. Load fills the export-format and chart-type combos and selects the first
' entry of each. Selecting a chart type raises EditValueChanged, which runs CreateChart.
' CreateChart reruns the query on every type change and rebinds the chart on the form, which the
' toolbar items then print or export.
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ChartForm2
    Sub New(
        sorgu As String,
        title As String,
        Optional w As Integer = 1024,
        Optional h As Integer = 728,
        Optional flgMulti As Boolean = False
    )
        ' Bu çağrı, Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()
        SorguStr = sorgu
        Me.Text = title
        FlgMultiSeries = flgMulti
        FormW = w
        FormH = h
    End Sub
    Private Sub ChartForm2_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub
    Private Sub ChartForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' FormW and FormH are passed to RestoreFormBounds. They are already set here because
            ' the constructor runs before Load.
            FormLauncher.RestoreFormBounds(Me, FormW, FormH)
            ChartExporter.FillExportFormatItems(DirectCast(categoryItem.Edit, RepositoryItemComboBox))
            ChartExporter.FillSeriesTypeItems(DirectCast(chartTypeItem.Edit, RepositoryItemComboBox))
            ' Items(0) throws when a combo is empty, and the Catch then shows the message. Setting
            ' chartTypeItem afterwards raises its EditValueChanged handler and builds the first
            ' chart.
            categoryItem.EditValue = DirectCast(categoryItem.Edit, RepositoryItemComboBox).Items(0)
            chartTypeItem.EditValue = DirectCast(chartTypeItem.Edit, RepositoryItemComboBox).Items(0)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' This runs in Finally, so the form is translated even when loading fails.
            TranslationModule.TranslateForm(Me, itemManager, Nothing)
        End Try
    End Sub
    Dim SorguStr As String
    Dim FlgMultiSeries As Boolean
    Dim FormW As Integer
    Dim FormH As Integer
    Private Sub CreateChart()
        SplashScreenManager.ShowForm(CType(Me, Form), GetType(WaitForm), True, True, False)
        Try

            Dim currentChart As New ChartControl
            ' The new control is discarded, so every change below applies to the chart placed on
            ' the form.
            currentChart = chart
            ' Clearing first leaves exactly one series, srs-01, after each rebuild.
            currentChart.Series.Clear()
            Dim cSeries1 As New Series("srs-01", CType(ChartExporter.GetChartTypeIndex(CStr(chartTypeItem.EditValue)), ViewType))
            currentChart.Series.Add(cSeries1)
            Dim MyTable As DataTable = DataAccess2.FillDataTable(SorguStr, String.Empty)
            If FlgMultiSeries Then
                For Each dr As DataRow In MyTable.Rows
                    dr.BeginEdit()
                    Dim metin As String = dr.Item("SERI").ToString
                    Dim virgulIndex As Integer = metin.IndexOf(".")
                    ' Each SERI value is split at its first dot. The text up to and including the
                    ' dot is kept, and the rest is parsed as an integer and replaced by its export
                    ' format name, so "Sales.2" becomes "Sales." plus the name for 2. Without a
                    ' dot, IndexOf gives -1, the kept part is empty and the whole value is parsed.
                    dr.Item("SERI") = metin.Substring(0, virgulIndex + 1) + ChartExporter.GetExportFormatName(CInt(metin.Substring(virgulIndex + 1, metin.Length - virgulIndex - 1)))
                    dr.EndEdit()
                Next
            End If
            cSeries1.DataSource = MyTable.DefaultView
            cSeries1.ArgumentScaleType = ScaleType.Qualitative
            ' The first column supplies the arguments and the last column the values. Columns
            ' between them are ignored, and a one-column table uses that column for both.
            cSeries1.ArgumentDataMember = MyTable.Columns(0).ColumnName
            cSeries1.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            cSeries1.ValueScaleType = ScaleType.Numerical
            cSeries1.ValueDataMembers.AddRange(New String() {MyTable.Columns(MyTable.Columns.Count - 1).ColumnName})

            Dim grafikTipi = ChartExporter.GetChartTypeIndex(CStr(chartTypeItem.EditValue))
            ChartExporter.ChartGoruntuOzellikleri(grafikTipi, cSeries1, currentChart)
            ' Type names containing "3D" get a 3D diagram with zoom, rotation and scrolling
            ' enabled at run time. All other types are cast to an XY diagram and show the Y axis.
            If CBool(chartTypeItem.EditValue.Contains("3D")) Then
                Dim d3 As XYDiagram3D = CType(currentChart.Diagram, XYDiagram3D)
                d3.ZoomPercent = 170
                d3.RuntimeRotation = True
                d3.RuntimeZooming = True
                d3.RuntimeScrolling = True
            Else
                CType(currentChart.Diagram, XYDiagram).AxisY.Visibility = DevExpress.Utils.DefaultBoolean.True
            End If
            currentChart.Legend.Visibility = DevExpress.Utils.DefaultBoolean.True
        Catch ex As Exception
            ' The wait form is closed before the error box so it does not stay over it, and
            ' Finally closes it again.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(Text), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub printItem_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles printItem.ItemClick
        chart.ShowPrintPreview()
    End Sub


    Private Sub chartTypeItem_EditValueChanged(sender As Object, e As EventArgs) Handles chartTypeItem.EditValueChanged
        CreateChart()
    End Sub

    Private Sub refreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles refreshItem.ItemClick
        ' This exports in the format selected in categoryItem, which Load filled with export
        ' formats.
        ChartExporter.ExportChart(chart, CStr(categoryItem.EditValue), False)
    End Sub
End Class
