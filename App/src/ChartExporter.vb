''' <summary>
''' Fills DevExpress combo-box editors with weather, view and export-format choices, then maps those
''' same display strings back to chart settings. GetChartTypeIndex and ParseViewType turn a selected
''' name into an integer and a DevExpress ViewType, and the ApplySeriesStyle overloads set labels
''' and palette. ExportChart writes a chart in a format picked from FillExportFormatItems' list,
''' comparing against the same Translate calls, so the list text and the comparisons must stay in
''' step. BuildFormattedPath and GetExportFormatName turn an index into an HTML fragment or a
''' caption. All members are shared and the class keeps no fields.
''' </summary>
Public NotInheritable Class ChartExporter

    ''' <summary>
    ''' Adds 17 names, each matched by a case in GetChartTypeIndex except "Moderate Rain", which
    ''' falls to Case Else and yields 0 like "Foggy". Any exception, such as a Nothing comboItem, is
    ''' swallowed, which can leave the list partly filled.
    ''' </summary>
    Public Shared Sub FillSeriesTypeItems(ByVal comboItem As DevExpress.XtraEditors.Repository.RepositoryItemComboBox)
        Try
            comboItem.Items.Add("Foggy")
            comboItem.Items.Add("Cloudy")
            comboItem.Items.Add("Mostly Cloudy")
            comboItem.Items.Add("Scattered Clouds")
            comboItem.Items.Add("Partly Cloudy")
            comboItem.Items.Add("Overcast")
            comboItem.Items.Add("Apparent Temperature")
            comboItem.Items.Add("Light Rain")
            comboItem.Items.Add("Moderate Rain")
            comboItem.Items.Add("Heavy Rain")
            comboItem.Items.Add("Light Snow")
            comboItem.Items.Add("Moderate Snow")
            comboItem.Items.Add("Heavy Snow")
            comboItem.Items.Add("Moderate Thunderstorm")
            comboItem.Items.Add("Thunderstorm with Heavy Rain")
            comboItem.Items.Add("Thunderstorm with Light Rain")
            comboItem.Items.Add("Heavy Thunderstorm")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The first five entries are translated. ExportChart recognises a choice only while Translate
    ''' returns the same text at export time as it did here. "Html" and "Mht" are added and compared
    ''' untranslated.
    ''' </summary>
    Public Shared Sub FillExportFormatItems(ByVal comboItem As DevExpress.XtraEditors.Repository.RepositoryItemComboBox)
        Try
            comboItem.Items.Add(TranslationModule.Translate("Printer"))
            comboItem.Items.Add(TranslationModule.Translate("Word"))
            comboItem.Items.Add(TranslationModule.Translate("Image"))
            comboItem.Items.Add(TranslationModule.Translate("Excel"))
            comboItem.Items.Add(TranslationModule.Translate("ExcelX"))
            comboItem.Items.Add("Html")
            comboItem.Items.Add("Mht")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Takes a name from FillSeriesTypeItems or FillViewTypeItems and returns its index, e.g.
    ''' "Heavy Rain" gives 46 and "Wind" gives 7. Any name with no case returns 0. "Light Snow" and
    ''' "Clouds" both give 50, so the result does not always identify the name.
    ''' </summary>
    Public Shared Function GetChartTypeIndex(ByVal seriesName As String) As Integer

        Select Case seriesName
            Case "Foggy" : Return 0
            Case "Cloudy" : Return 17
            Case "Mostly Cloudy" : Return 13
            Case "Scattered Clouds" : Return 10
            Case "Partly Cloudy" : Return 14
            Case "Overcast" : Return 1
            Case "Apparent Temperature" : Return 8
            Case "Light Rain" : Return 15
            Case "Heavy Rain" : Return 46
            Case "Light Snow" : Return 50
            Case "Moderate Snow" : Return 37
            Case "Heavy Snow" : Return 55
            Case "Moderate Thunderstorm" : Return 51
            Case "Thunderstorm with Heavy Rain" : Return 47
            Case "Thunderstorm with Light Rain" : Return 53
            Case "Heavy Thunderstorm" : Return 49
            Case "Rain" : Return 5
            Case "Snow" : Return 6
            Case "Wind" : Return 7
            Case "Clouds" : Return 50
            Case Else : Return 0
        End Select

    End Function

    Public Shared Sub FillViewTypeItems(ByVal comboItem As DevExpress.XtraEditors.Repository.RepositoryItemComboBox)
        Try
            comboItem.Items.Add("Rain")
            comboItem.Items.Add("Snow")
            comboItem.Items.Add("Wind")
            comboItem.Items.Add("Clouds")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Turns a name from FillViewTypeItems into a chart view type. Any other string, including an
    ''' empty one, gives Pie, the same as "Rain".
    ''' </summary>
    Public Shared Function ParseViewType(ByVal viewName As String) As DevExpress.XtraCharts.ViewType

        Select Case viewName
            Case "Rain" : Return DevExpress.XtraCharts.ViewType.Pie
            Case "Snow" : Return DevExpress.XtraCharts.ViewType.Doughnut
            Case "Wind" : Return DevExpress.XtraCharts.ViewType.NestedDoughnut
            Case "Clouds" : Return DevExpress.XtraCharts.ViewType.Funnel3D
            Case Else : Return DevExpress.XtraCharts.ViewType.Pie
        End Select

    End Function

    ''' <summary>
    ''' Labels show the series name ({S}) while the legend shows the point value ({V}). The palette
    ''' is set on the whole chart, so it also recolours every other series already on it.
    ''' </summary>
    Private Shared Sub ApplySeriesStyle(ByVal series As DevExpress.XtraCharts.Series, ByVal chart As DevExpress.XtraCharts.ChartControl)
        series.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
        series.Label.TextPattern = "{S}"
        series.LegendTextPattern = "{V}"
        chart.PaletteName = "Pastel Kit"
    End Sub

    ''' <summary>
    ''' The series style for a chart of the given type, under the names the chart forms use. Every
    ''' type gets the same labels and palette.
    ''' </summary>
    Public Shared Sub ApplySeriesStyle(ByVal chartType As Integer, ByVal series As DevExpress.XtraCharts.Series, ByVal chart As DevExpress.XtraCharts.ChartControl)
        ApplySeriesStyle(series, chart)
    End Sub

    ''' <summary>
    ''' Calls the same private styling as the public ApplySeriesStyle overload, so every chartType
    ''' value gives the same result.
    ''' </summary>
    Public Shared Sub ChartGoruntuOzellikleri(ByVal chartType As Integer, ByVal series As DevExpress.XtraCharts.Series, ByVal chart As DevExpress.XtraCharts.ChartControl)
        ApplySeriesStyle(series, chart)
    End Sub

    ''' <summary>
    ''' Same effect as ChartGoruntuOzellikleri; chartType does not change what is applied.
    ''' </summary>
    Public Shared Sub FormatChartControl(ByVal chartType As Integer, ByVal series As DevExpress.XtraCharts.Series, ByVal chart As DevExpress.XtraCharts.ChartControl)
        ApplySeriesStyle(series, chart)
    End Sub

    ''' <summary>
    ''' Each branch asks for a file name through a save dialog with a format-specific filter. An
    ''' empty name skips both the export and the open step. A format matching no branch leaves
    ''' fileName empty, so nothing happens.
    ''' </summary>
    Public Shared Sub ExportChart(ByVal chart As DevExpress.XtraCharts.ChartControl, ByVal format As String, ByVal usePrintingSystem As Boolean)

        Try
            If chart Is Nothing Then Exit Sub
            Dim fileName As String = String.Empty
            If format = TranslationModule.Translate("Printer") Then
                fileName = AppHelper.ShowSaveFileDialog("PDF Files (*.pdf)|*.pdf|All Files (*.*)|*.*", String.Empty)
                ' With usePrintingSystem, the chart is wrapped in a landscape
                ' PrintableComponentLink and written by the printing system. Otherwise the chart's
                ' own PDF export is used, which does not apply the landscape setting.
                If (usePrintingSystem And fileName.Length > 0) Then
                    Using ps As New DevExpress.XtraPrinting.PrintingSystem, link As New DevExpress.XtraPrinting.PrintableComponentLink(ps)
                        link.Component = chart
                        link.Landscape = True
                        ' The document must be built before ExportToPdf, or the printing system
                        ' has no pages to write.
                        link.CreateDocument(link.PrintingSystem)
                        link.PrintingSystem.ExportToPdf(fileName)
                    End Using
                ElseIf fileName.Length > 0 Then
                    chart.ExportToPdf(fileName)
                End If
            ElseIf format = TranslationModule.Translate("Word") Then
                fileName = AppHelper.ShowSaveFileDialog("Rich Text Files (*.rtf)|*.rtf|All Files (*.*)|*.*", String.Empty)
                If fileName.Length > 0 Then chart.ExportToRtf(fileName)
            ElseIf format = TranslationModule.Translate("Image") Then
                fileName = AppHelper.ShowSaveFileDialog("Image Files (*.bmp)|*.bmp|All Files (*.*)|*.*", String.Empty)
                ' The file is always written as BMP, whatever extension the user types.
                If fileName.Length > 0 Then chart.ExportToImage(fileName, System.Drawing.Imaging.ImageFormat.Bmp)
            ElseIf format = TranslationModule.Translate("Excel") Then
                fileName = AppHelper.ShowSaveFileDialog("Xls Files (*.xls)|*.xls|All Files (*.*)|*.*", String.Empty)
                If fileName.Length > 0 Then chart.ExportToXls(fileName)
            ElseIf format = TranslationModule.Translate("ExcelX") Then
                fileName = AppHelper.ShowSaveFileDialog("Xlsx Files (*.xlsx)|*.xlsx|All Files (*.*)|*.*", String.Empty)
                If fileName.Length > 0 Then chart.ExportToXlsx(fileName)
            ElseIf format = "Html" Then
                fileName = AppHelper.ShowSaveFileDialog("Html Files (*.html)|*.html|All Files (*.*)|*.*", String.Empty)
                If fileName.Length > 0 Then chart.ExportToHtml(fileName)
            ElseIf format = "Mht" Then
                fileName = AppHelper.ShowSaveFileDialog("Mht Files (*.mht)|*.mht|All Files (*.*)|*.*", String.Empty)
                If fileName.Length > 0 Then chart.ExportToMht(fileName)
            End If
            ' Opens the saved file with whatever program Windows associates with its extension.
            ' Any failure here or in the export is shown to the user in a message box.
            If fileName.Length > 0 Then System.Diagnostics.Process.Start(fileName)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds one bold-labelled HTML line for a reading. For example, index 0 with value "65" gives
    ''' "&lt;b&gt;Humidity: &lt;/b&gt;65 %&lt;br /&gt;" in local mode and "... 65 g.m3&lt;br /&gt;"
    ''' otherwise. Only indices 0 and 4 differ between the two modes; for the others both branches
    ''' give the same text.
    ''' </summary>
    Public Shared Function BuildFormattedPath(ByVal index As Integer, ByVal value As String) As String

        Try
            Dim result As String
            Select Case index
                Case 0 : If DataAccess.IsLocalMode Then result = "<b>Humidity: </b>" + value + " %<br />" Else result = "<b>Humidity: </b>" + value + " g.m3<br />"
                Case 1 : If DataAccess.IsLocalMode Then result = "<b>Pressure: </b>" + value + " hPa<br />" Else result = "<b>Pressure: </b>" + value + " hPa<br />"
                Case 2 : If DataAccess.IsLocalMode Then result = "<b>Wind Speed: </b>" + value + "<br />" Else result = "<b>Wind Speed: </b>" + value + "<br />"
                Case 3 : If DataAccess.IsLocalMode Then result = "<b>Min: </b>" + value + "<br />" Else result = "<b>Min: </b>" + value + "<br />"
                Case 4 : If DataAccess.IsLocalMode Then result = "<b>Rain: </b>" + value + "<br />" Else result = "<b>Rain: </b>" + value + " Inch/h<br />"
                Case 5 : If DataAccess.IsLocalMode Then result = "<b>Snow: </b>" + value + "<br />" Else result = "<b>Snow: </b>" + value + "<br />"
                ' Indices outside 0 to 5 return an empty string without touching result.
                Case Else : Return String.Empty
            End Select
            Return result
        Catch

        End Try
        ' Reached only when building the string throws, so a failure looks the same to callers as
        ' an unknown index.
        Return String.Empty

    End Function

    ''' <summary>
    ''' Indices 1 to 7 return translated captions. Index 0 and any out-of-range index both return
    ''' the untranslated "Humidity", so a caller cannot tell them apart.
    ''' </summary>
    Public Shared Function GetExportFormatName(ByVal index As Integer) As String

        Select Case index
            Case 0 : Return "Humidity"
            Case 1 : Return TranslationModule.Translate("Pressure")
            Case 2 : Return TranslationModule.Translate("Wind Speed")
            Case 3 : Return TranslationModule.Translate("Temperature Min")
            Case 4 : Return TranslationModule.Translate("Temperature Max")
            Case 5 : Return TranslationModule.Translate("Thunderstorm Threat")
            Case 6 : Return TranslationModule.Translate("Thunderstorm Probability")
            Case 7 : Return TranslationModule.Translate("Thunderstorm Force")
            Case Else : Return "Humidity"
        End Select

    End Function

End Class
