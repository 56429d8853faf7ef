' Loads a data set for one index and, for each of a configured number of copies, loads a report
' layout, fills a row with generated text, then previews or prints the report and may export it to
' PDF. Settings for each copy are read from the first row of one table (called the options row
' below), in columns whose names end with the copy number. A wait form covers the slow steps. It
' is closed before every dialog or print step and reopened afterwards, and the Finally block
' closes it on every exit. Afterwards, when a stored setting equals 1, ten refresh calls update
' related grids from values in the data.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen
Imports System.IO

Partial Public NotInheritable Class DataSetLoader

    ''' <summary>
    ''' Returns False when loading fails, printing is disabled, the user declines, no layout name is
    ''' set, or an outer exception occurs, and True otherwise. Preview writes XML and schema copies
    ''' of the data, Confirmed shows a preview dialog instead of printing, IsDraft decides whether
    ''' error dialogs appear, and NotifyDone decides whether completion alerts appear.
    ''' </summary>
    Friend Shared Async Function PrintReportAsync(Owner As XtraForm, Index As Integer, Preview As Boolean, IsDraft As Boolean, NotifyDone As Boolean, Confirmed As Boolean) As Task(Of Boolean)
        Try
            SplashScreenManager.ShowForm(Owner, GetType(WaitForm), True, True, False)
            ' A Nothing result skips all printing and goes to the ElseIf branch, which returns
            ' False.
            Dim Data As DataSet = Await LoadDataSetAsync(Index, 0, IsDraft)
            If Data IsNot Nothing Then
                Dim ResultPath As String = String.Empty
                ' Caption comes from a different table and is reused for every copy when
                ' exporting.
                Dim Caption As String = Data.Tables(CallerVerifier.GetString2(-1143759840)).Rows(0)(CallerVerifier.GetString2(-1143759855))
                ' A False flag in the options row stops the run before anything is printed.
                If Data.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1144202078)) = False Then
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143759385)), 10000)
                    Return False
                End If
                ' The wait form is closed first so that the question box is visible. The default
                ' button is No, so pressing Enter declines.
                If Data.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759576)) Then
                    SplashScreenManager.CloseForm(False)
                    If (XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143759593)), TranslationModule.Translate(CallerVerifier.GetString2(-1143759226)), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) = False Then
                        Return False
                    End If
                End If
                ' FileName is the default layout for every copy. An empty name ends the run with
                ' an alert.
                Dim FileName As String = Data.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759267))
                If FileName = String.Empty Then
                    GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143759334)), 10000)
                    Return False
                End If
                ' The count is read from the options row. For example, a value of 3 runs copies 1,
                ' 2 and 3, each reading its own suffixed columns. A value of 0 runs no copies, yet
                ' the method still returns True.
                For Counter As Object = 1 To Data.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759008))
                    ' Each copy has its own Try, so one failing copy raises an alert and the loop
                    ' moves on to the next.
                    Try
                        Dim Footer As String = FileName
                        ' A per-copy layout path replaces FileName only if the file exists. A
                        ' missing file raises an alert and falls back to the default layout.
                        If Not AppHelper.IsNullOrEmptyValue(Data.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759011) & Counter.ToString.Trim)) Then
                            If File.Exists(Data.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759011) & Counter.ToString.Trim)) Then
                                Footer = Data.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759011) & Counter.ToString.Trim)
                            Else
                                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143605902)) & CallerVerifier.GetString2(-1144118488) & Data.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759011) & Counter.ToString.Trim), 10000)
                            End If
                        End If
                        Dim MainReport As XtraReport = GridHelper.LoadReportLayout(Footer, False)
                        If MainReport IsNot Nothing Then
                            ' The report is disposed once printing and export for this copy are
                            ' done.
                            Using MainReport
                                ' The printer name for this copy comes from resolving a per-copy
                                ' column through ResolveAlias.
                                Dim Path As String = AppHelper.ResolveAlias(Data.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1144471776) & Counter.ToString.Trim))
                                Dim ExportFolder As String = Data.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759072) & Counter.ToString.Trim)

                                ' The bound table's first row receives text from
                                ' BuildTemplateText, whose second argument is False for copy 1 and
                                ' True for later copies, plus one per-copy value from the options
                                ' row.
                                Data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).BeginEdit()
                                Data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143759054)) = BuildTemplateText(Data, CBool(IIf(Counter = 1, False, True)), IsDraft)
                                Data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1143971615)) = Data.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1144747332) & Counter.ToString.Trim)
                                Data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0).EndEdit()
                                ' Commits the edits so that the rows are Unchanged before the data
                                ' set is saved or bound.
                                Data.AcceptChanges()
                                If Preview Then
                                    ' In preview mode, the data and its schema are written under
                                    ' the startup folder. The file names combine a fixed prefix, a
                                    ' row value and the copy number, so each copy gets its own
                                    ' pair of files.
                                    AppHelper.SaveDataSetAsXml(Data, AppHelper.CombinePathSegments(Application.StartupPath, CallerVerifier.GetString2(-1143971620) & Data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144816968)) & Counter.ToString & CallerVerifier.GetString2(-1144109581)), False)
                                    Data.WriteXmlSchema(AppHelper.CombinePathSegments(Application.StartupPath, CallerVerifier.GetString2(-1143971620) & Data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144816968)) & Counter.ToString & CallerVerifier.GetString2(-1143971677)))
                                End If

                                MainReport.DataSource = Data
                                ' The report binds to the same table edited just above, so it
                                ' shows the generated text.
                                MainReport.DataMember = CallerVerifier.GetString2(-1143382466)
                                MainReport.PrinterName = Path
                                TranslationModule.TranslateReport(MainReport)
                                ' The wait form is closed while the preview dialog or the print
                                ' step runs, then shown again at the next step.
                                SplashScreenManager.CloseForm(False)
                                If Confirmed Then
                                    MainReport.ShowPreviewDialog()
                                Else
                                    ReportHelper.PrintReport(MainReport, Path, False)
                                End If
                                SplashScreenManager.ShowForm(Owner, GetType(WaitForm), True, True, False)

                                ' Export happens only when this copy has a non-empty export
                                ' folder.
                                If ExportFolder.Length > 0 Then
                                    Try
                                        ' A missing folder is reported only in draft mode. The
                                        ' export is still attempted, and any failure lands in the
                                        ' catch below.
                                        If Not Directory.Exists(ExportFolder) Then
                                            If IsDraft Then
                                                SplashScreenManager.CloseForm(False)
                                                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143971656)), ExportFolder), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            End If
                                        End If
                                        ' The copy number is passed as a Byte. A count above 255
                                        ' makes CByte throw, and the catch below reports it only
                                        ' in draft mode.
                                        Dim ExportFile As String = BuildFileName(Data, ExportFolder, CByte(Counter))
                                        ' ResultPath is set only when IsExpired is true and
                                        ' Caption is non-empty, by replacing one substring of the
                                        ' export path. Otherwise it keeps its earlier value: empty
                                        ' at the start, or whatever an earlier copy set.
                                        If MainMenuHelper.IsExpired And Caption.Length > 0 Then ResultPath = ExportFile.Replace(CallerVerifier.GetString2(-1144006067), CallerVerifier.GetString2(-1144173060))
                                        ' The per-copy flag decides whether the folder from the
                                        ' caption table is passed to the PDF export or an empty
                                        ' string is passed instead.
                                        Dim HasTemplate As Boolean = Data.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143971755) & Counter.ToString.Trim)
                                        Dim CustomFolder As String
                                        If HasTemplate Then
                                            CustomFolder = Data.Tables(CallerVerifier.GetString2(-1143759840)).Rows(0)(CallerVerifier.GetString2(-1144181396))
                                        Else
                                            CustomFolder = String.Empty
                                        End If
                                        Dim ExportTitle As String = Data.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143971782) & Counter.ToString.Trim)
                                        ReportHelper.ExportReportToPdf(Owner, MainReport, ExportFile, False, CustomFolder, ExportTitle, True, ResultPath, Caption, Nothing)
                                    Catch ErrorOnLoad As Exception
                                        ' Export errors appear only in draft mode and are
                                        ' otherwise silent. Either way, the loop continues.
                                        If IsDraft Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143971831) & ErrorOnLoad.Message.ToString, 10000)
                                    End Try
                                End If
                            End Using
                        Else
                            ' Reached when the layout could not be loaded. The alert names
                            ' FileName.
                            GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1143971835)) & FileName, 10000)
                        End If
                    Catch ErrorOnRender As Exception
                        ' Catches any other failure of this copy, such as reading a missing
                        ' suffixed column, and continues with the next copy.
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143971412) & ErrorOnRender.Message.ToString, 10000)
                    End Try
                Next
                ' The completion alert combines a row value from the bound table with the
                ' configured copy count, not with the number of copies that succeeded.
                If NotifyDone Then GridHelper.ShowAlert(AppHost.AppHost.AppHost, FormLauncher.MaxTextLength, 3, TranslationModule.Translate(CallerVerifier.GetString2(-1144743340)), TranslationModule.Translate(CallerVerifier.GetString2(-1143971400)) & Data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144816968)) & CallerVerifier.GetString2(-1144108132) & Data.Tables(CallerVerifier.GetString2(-1143037913)).Rows(0)(CallerVerifier.GetString2(-1143759008)) & CallerVerifier.GetString2(-1143971477), ImageResources.LoadBitmap047())

                ' The setting is read with a default of False, so a missing value does not trigger
                ' the refresh.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143971472), False) = 1 Then
                    Try
                        ' Each call receives one column value from the bound row. An exception in
                        ' any call skips the calls after it and raises a single alert.
                        RefreshGridAfterSave(Owner, Data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144733943)), Preview)
                        RefreshGridAfterSave(Owner, Data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749875)), Preview)
                        RefreshGridAfterSave(Owner, Data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749946)), Preview)
                        RefreshGridAfterSave(Owner, Data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749988)), Preview)
                        RefreshGridAfterSave(Owner, Data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749585)), Preview)
                        RunSecondaryRefresh(Owner, Data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749336)), Preview)
                        RunSecondaryRefresh(Owner, Data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749396)), Preview)
                        RunSecondaryRefresh(Owner, Data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749465)), Preview)
                        RunSecondaryRefresh(Owner, Data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749505)), Preview)
                        RunSecondaryRefresh(Owner, Data.Tables(CallerVerifier.GetString2(-1143382466)).Rows(0)(CallerVerifier.GetString2(-1144749068)), Preview)
                    Catch ErrorOnExport As Exception
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143971542) & ErrorOnExport.Message.ToString, 10000)
                    End Try
                End If
            ElseIf Data Is Nothing Then
                ' Only the requested index can be reported here because no data was loaded.
                If NotifyDone Then GridHelper.ShowAlert(AppHost.AppHost.AppHost, FormLauncher.MaxTextLength, 2, TranslationModule.Translate(CallerVerifier.GetString2(-1143971546)), TranslationModule.Translate(CallerVerifier.GetString2(-1143971400)) & Index.ToString, ImageResources.LoadBitmap040())
                Return False
            End If
        Catch ErrorOnClose As Exception
            ' The wait form is closed before the error box so the box is not hidden behind it.
            SplashScreenManager.CloseForm(False)
            If IsDraft Then XtraMessageBox.Show(CallerVerifier.GetString2(-1143971097) & ErrorOnClose.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            ' Also runs on the early returns, so the wait form never stays open after an exit.
            SplashScreenManager.CloseForm(False)
        End Try
        ' Reached after the loop even if some copies failed or were skipped.
        Return True
    End Function

End Class
