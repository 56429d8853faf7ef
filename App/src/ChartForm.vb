' Shows a DataTable as a one-series DevExpress chart, with one column as the category labels and
' another as the numeric values. The constructor stores the table and the two column names. On
' Load the bar pickers are filled, and setting the chart type to Bar raises EditValueChanged,
' which runs LoadChart to build the series. Each later type change rebuilds it. The print and
' refresh items act on the chart as drawn, previewing it or exporting it in the picked format.
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ChartForm

    ''' <summary>
    ''' Column name bound as the series argument (X), read by LoadChart.
    ''' </summary>
    Dim Tt As String
    ''' <summary>
    ''' Column name bound as the series values (Y).
    ''' </summary>
    Dim Xf As String
    Dim Mytable As DataTable




    Sub New(ByVal dtTo As DataTable, MyTitle As String, MyXValue As String, MyYValue As String, Optional ByVal Wd As Integer = 1024, Optional ByVal Ht As Integer = 728, Optional ByVal RoundTo As Boolean = True)

        ' 此為設計工具所需的呼叫。
        InitializeComponent()


        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        If RoundTo Then
            ' Rounding rewrites the caller's own table, not a copy. Math.Round on a Decimal rounds
            ' halves to even, so 12.5 becomes 12 and 13.5 becomes 14. A missing column or DBNull
            ' cells are left alone.
            If dtTo.Columns.Contains(MyYValue) Then
                For Each dr As DataRow In dtTo.Rows
                    If Not IsDBNull(dr(MyYValue)) Then dr(MyYValue) = Math.Round(Convert.ToDecimal(dr(MyYValue)), 0)
                Next
            End If
        End If

        Me.Mytable = dtTo
        Me.Text = MyTitle
        Me.Tt = MyXValue
        Me.Xf = MyYValue

    End Sub

    Private Sub ViewGraph_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        FormLauncher.SaveFormBounds(Me)

    End Sub

    Private Sub ViewGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Restores the saved bounds, falling back to 1024 by 728.
            FormLauncher.RestoreFormBounds(Me, 1024, 728)


            ChartExporter.FillExportFormatItems(PickerItem.Edit)
            ChartExporter.FillSeriesTypeItems(ChartTypeItem.Edit)

            Me.PickerItem.EditValue = TranslationModule.Translate("")
            ' Setting this raises ChartTypeItem.EditValueChanged, which draws the first chart, so
            ' the type list must already be filled.
            Me.ChartTypeItem.EditValue = "Bar"
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation sits in Finally so the labels are translated even if filling the pickers
            ' failed.
            TranslationModule.TranslateForm(Me, Me.BarManager1, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Clears and rebuilds the only series on every call, so switching types never stacks series.
    ''' </summary>
    Private Sub LoadChart()
        SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        Try
            Dim objChart As New ChartControl
            objChart = Me.Chart
            objChart.Series.Clear()
            Dim mySeries As New Series("Series1", ChartExporter.GetChartTypeIndex(Me.ChartTypeItem.EditValue))
            objChart.Series.Add(mySeries)
            ' Binding to DefaultView carries any sort or filter on that view into the chart.
            mySeries.DataSource = Mytable.DefaultView

            mySeries.ArgumentScaleType = ScaleType.Qualitative
            mySeries.ArgumentDataMember = Tt
            mySeries.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            mySeries.ValueScaleType = ScaleType.Numerical
            mySeries.ValueDataMembers.AddRange(New String() {Xf})

            ChartExporter.ApplySeriesStyle(ChartExporter.GetChartTypeIndex(Me.ChartTypeItem.EditValue), mySeries, objChart)

            ' Type names containing lowercase "3d" get a 3D diagram with rotate, zoom and scroll.
            ' All others are cast to a 2D XYDiagram.
            If Me.ChartTypeItem.EditValue.IndexOf("3d") >= 0 Then
                With CType(objChart.Diagram, DevExpress.XtraCharts.XYDiagram3D)
                    .ZoomPercent = 170
                    .RuntimeRotation = True
                    .RuntimeZooming = True
                    .RuntimeScrolling = True
                End With
            Else
                CType(objChart.Diagram, XYDiagram).AxisY.Visibility = DevExpress.Utils.DefaultBoolean.True
            End If

            objChart.Legend.Visibility = DevExpress.Utils.DefaultBoolean.True

        Catch ex As Exception
            ' Closes the wait form before the message box so the box is not hidden behind it.
            ' Finally then calls CloseForm again.
            SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("QC管制圖"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub Bt_Print_ItemClick(sender As Object, e As ItemClickEventArgs) Handles PrintItem.ItemClick
        Me.Chart.ShowPrintPreview()
    End Sub


    Private Sub ChartTypeItem_EditValueChanged(sender As Object, e As EventArgs) Handles ChartTypeItem.EditValueChanged
        Call Me.LoadChart()

    End Sub

    Private Sub RefreshItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RefreshItem.ItemClick
        ChartExporter.ExportChart(Me.Chart, Me.PickerItem.EditValue, False)
    End Sub
End Class
