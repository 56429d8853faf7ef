' Handles clicks on the main form's bar items by opening child forms, report and print previews,
' dialogs, shared windows from AppHost getters and external targets, and runs a timer that polls a
' count and passes it to ReportContext.PrintJobRunner. Most form launchers follow one sequence:
' show the DevExpress WaitForm, ask FormLauncher.ActivateOwnedForm with a per-form key, build and
' show the form as an owned form only when that returns False, and close the wait form in Finally.
' TickTimer_Tick and ToggleEnabledState share TickTimer.Enabled. The tick handler keeps its timing
' and status text in PrintJobRunner fields, which also feed the StaticItem022 caption. Several
' handlers write the shared DataAccess.ControlTypeName just before passing it on, so it holds
' whatever the last such click stored.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraBars.Alerter

Partial Public NotInheritable Class AppHost
    Inherits XtraForm

    ''' <summary>
    ''' The wait form is raised before the activation check, so it covers both the lookup and the
    ''' construction of the new form, and the two True arguments ask for fade-in and fade-out. When
    ''' ActivateOwnedForm returns True, nothing is built and the handler only closes the wait form
    ''' again.
    ''' </summary>
    Private Sub OpenRecordGridForm16(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button297.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144895031)) = False Then
                Dim ff As New RecordGridForm16(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                ' AddOwnedForm makes AppHost the owner, so Windows Forms keeps the child in front
                ' of AppHost and minimizes and closes it with AppHost. Show is modeless, so the
                ' handler returns at once.
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            ' Finally runs after a normal return and after an exception that the empty Catch
            ' dropped, so the wait form is taken down in both cases. Passing False to CloseForm
            ' keeps it from raising when no wait form is open, for example when ShowForm itself
            ' failed.
            SplashScreenManager.CloseForm(False)

        End Try


    End Sub
    ''' <summary>
    ''' Same launch sequence with its own activation key; the constructor arguments match
    ''' OpenRecordGridForm16 exactly, so the two buttons differ only in form type and key.
    ''' </summary>
    Private Sub OpenInvoiceListForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button298.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144895138)) = False Then
                Dim ff As New InvoiceListForm(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try


    End Sub
    Private Sub OpenRowEditorForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button299.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144895237)) = False Then
                Dim ff As New RowEditorForm(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same sequence; the shared pair of lookup strings and the three True flags recur
    ''' in the same positions across the seven-argument launchers.
    ''' </summary>
    Private Sub OpenRecordBrowserForm2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button300.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144895429)) = False Then
                Dim ff As New RecordBrowserForm2(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenRecordsForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button3022.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144894357)) = False Then
                Dim ff As New RecordsForm(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try


    End Sub
    ''' <summary>
    ''' Each tick resets the timing fields, stops the timer, runs one scalar query, records how long
    ''' the query took and, for a positive count, hands that count to RunJobs. The Finally block
    ''' then refreshes the caption, optionally logs, and restarts the timer.
    ''' </summary>
    Private Sub TickTimer_Tick(sender As Object, e As System.EventArgs) Handles TickTimer.Tick

        ' nm stays 0 if an exception occurs before the query returns, so the Finally block then
        ' logs with a count of 0.
        Dim nm As Integer
        Try
            ' TimingLog is rebuilt from a translated prefix plus a fixed suffix on every tick, so
            ' it only describes the current tick.
            ReportContext.PrintJobRunner.TimingLog = TranslationModule.Translate(CallerVerifier.GetString2(-1143605363)) + CallerVerifier.GetString2(-1144108132)
            ReportContext.PrintJobRunner.ElapsedSeconds = CallerVerifier.GetString2(-1144099316)
            ' LogStart is the reference point that Duration is measured from once the query has
            ' returned.
            ReportContext.PrintJobRunner.LogStart = Now
            ReportContext.PrintJobRunner.Duration.Duration()
            ' With the timer stopped, no further Tick is raised while the query and RunJobs are in
            ' progress. The interval starts counting again only when Finally re-enables it, so
            ' ticks are spaced from the end of the previous run.
            TickTimer.Enabled = False
            ' The query text is the export folder name placed between two fixed pieces, and the
            ' scalar result is taken as an integer count.
            nm = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1143605422) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1143605045))
            ReportContext.PrintJobRunner.Duration = Now.Subtract(ReportContext.PrintJobRunner.LogStart)
            ' StatusText is the query time in seconds rounded to three places; for example, a
            ' Duration of 1.23456 s gives 1.235, formatted with the current culture's decimal
            ' separator.
            ReportContext.PrintJobRunner.StatusText = Math.Round(ReportContext.PrintJobRunner.Duration.TotalSeconds, 3).ToString
            ' A count of zero or below skips RunJobs, leaving only the caption update and optional
            ' log in Finally.
            If nm > 0 Then
                ' The log gains the elapsed seconds, a fixed separator, the count and the suffix;
                ' for example, StatusText 0.042 and nm 3 are appended in that order.
                ReportContext.PrintJobRunner.TimingLog = ReportContext.PrintJobRunner.TimingLog & ReportContext.PrintJobRunner.StatusText & CallerVerifier.GetString2(-1143605064) & nm.ToString & CallerVerifier.GetString2(-1144108132)
                ' RunJobs receives AppHost as owner along with nm. It runs inside the Try, so an
                ' exception from it is dropped and Finally still restarts polling.
                ReportContext.PrintJobRunner.RunJobs(Me, nm, False, True, False, Nothing, Nothing, True, True, True, True, String.Empty, String.Empty, Nothing, Nothing)
            End If
        Catch
        Finally
            ' The caption is set in Finally so it changes on every tick. If an exception came
            ' before StatusText was reassigned, it shows the StatusText left from an earlier tick.
            StaticItem022.Caption = ReportContext.PrintJobRunner.StatusText & CallerVerifier.GetString2(-1144104199) & ReportContext.PrintJobRunner.ElapsedSeconds
            ' When WriteLog is set, the two-argument RunJobs overload is called with nm and a
            ' fixed string, after the caption update and before the timer restarts.
            If ReportContext.PrintJobRunner.WriteLog Then ReportContext.PrintJobRunner.RunJobs(nm, CallerVerifier.GetString2(-1143605101))
            ' Re-enabling here rather than in the Try keeps polling alive after a failed query or
            ' job run.
            TickTimer.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Flips polling on or off and labels the item with translated text for the new state. Because
    ''' the tick handler sets Enabled back to True in its Finally, a pause made while a tick is
    ''' still executing would be undone when that tick ends.
    ''' </summary>
    Private Sub ToggleEnabledState(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles StaticItem012.ItemClick
        If TickTimer.Enabled = True Then
            TickTimer.Enabled = False
            StaticItem012.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143665560))
        Else
            TickTimer.Enabled = True
            StaticItem012.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143665481))
        End If
    End Sub

    Private Sub ShowInfoDialog3(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button3032.ItemClick
        ' ControlTypeName is built from the export folder name between two fixed pieces, then
        ' passed to OpenPrintPreview. It keeps this value afterwards for any other code that reads
        ' the shared field.
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143605148) & DataAccess.ExportFolderName & CallerVerifier.GetString2(-1144100262)
        ' The title is translated before the call. The flags match ShowNoticeDialog, so the two
        ' buttons differ only in the text and title they pass.
        FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143605158)), DataAccess.ControlTypeName, False, False, False, False, True)
    End Sub

    Private Sub ShowNoticeDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button304.ItemClick
        ' Here ControlTypeName is a fixed string with no folder part, replacing whatever an
        ' earlier handler stored.
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143604765)
        FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143604793)), DataAccess.ControlTypeName, False, False, False, False, True)
    End Sub

    Private Sub ShowPromptDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button305.ItemClick
        ' The preview and dialog buttons show no wait form and make no activation check; each
        ' passes AppHost as parent and lets FormLauncher do the rest.
        FormLauncher.ShowReportPreview(Me, String.Empty, CallerVerifier.GetString2(-1143604896), String.Empty)
    End Sub

    ''' <summary>
    ''' DateRangeReportForm3 and DateRangeReportForm9 are built with no arguments but otherwise
    ''' follow the same wait-form and activation-key sequence.
    ''' </summary>
    Private Sub OpenDateRangeReportForm3(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button306.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143604943)) = False Then
                Dim ff As New DateRangeReportForm3()
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenDateRangeReportForm9(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button307.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143604975)) = False Then
                Dim ff As New DateRangeReportForm9()
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' OpenStartForm is given only the parent; no activation key is checked in this handler.
    ''' </summary>
    Private Sub ShowAboutDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button308.ItemClick
        FormLauncher.OpenStartForm(Me)
    End Sub
    ''' <summary>
    ''' GridEditForm2 takes one more String.Empty and one more Nothing than the seven-argument
    ''' launchers, and the same nine-argument shape recurs for RecordListForm5, RecordGridForm24,
    ''' GridEditorForm20, RecordListForm20 and DataGridForm9.
    ''' </summary>
    Private Sub OpenGridEditForm2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button309.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144863467)) = False Then
                Dim ff As New GridEditForm2(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenRecordListForm5(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button310.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144661227)) = False Then
                Dim ff As New RecordListForm5(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' The window comes from a shared getter on AppHost and is shown modelessly with this form as
    ''' owner. There is no wait form, activation check or exception handling here, so an exception
    ''' from the getter or Show is not caught in this handler.
    ''' </summary>
    Private Sub ShowFirstWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button311.ItemClick

        AppHost.AppHost.GetFirstWindow().Show(Me)
    End Sub
    Private Sub ShowSecondWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button3122.ItemClick
        AppHost.AppHost.GetSecondWindow().Show(Me)
    End Sub
    Private Sub ShowThirdWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button3132.ItemClick
        AppHost.AppHost.GetThirdWindow().Show(Me)
    End Sub
    Private Sub ShowFourthWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button314.ItemClick
        AppHost.AppHost.GetFourthWindow().Show(Me)

    End Sub
    Private Sub ShowFifthWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button315.ItemClick
        AppHost.AppHost.GetFifthWindow().Show(Me)
    End Sub
    Private Sub ShowSixthWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button316.ItemClick
        AppHost.AppHost.GetSixthWindow().Show(Me)
    End Sub
    Private Sub ShowSeventhWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button317.ItemClick
        AppHost.AppHost.GetSeventhWindow().Show(Me)
    End Sub
    Private Sub OpenDataGridEditForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button318.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143604494)) = False Then
                ' DataGridEditForm, DataGridForm11, GridForm3, GridEditForm and RecordPickerForm
                ' take eight arguments: the seven-argument shape plus a second trailing Nothing.
                Dim ff As New DataGridEditForm(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' The handler is named for a filter form but builds a DataGridForm11, registered under its own
    ''' activation key.
    ''' </summary>
    Private Sub OpenFilterForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button319.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143604540)) = False Then
                Dim ff As New DataGridForm11(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenGridForm3(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button320.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144860124)) = False Then
                Dim ff As New GridForm3(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenGridEditForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button321.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144194185)) = False Then
                Dim ff As New GridEditForm(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenRecordGridForm24(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button3222.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144680459)) = False Then
                Dim ff As New RecordGridForm24(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenRecordPickerForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button3232.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144863223)) = False Then
                Dim ff As New RecordPickerForm(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' ShowEighthWindow and ShowCoupWindowGuarded both call GetEighthWindow; only the latter wraps
    ''' the call in an empty Try/Catch.
    ''' </summary>
    Private Sub ShowEighthWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button325.ItemClick

        AppHost.AppHost.GetEighthWindow().Show(Me)
    End Sub
    Private Sub OpenHelpLink(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button326.ItemClick
        ' CDbl converts DefaultTitle using the current culture. A value of exactly 1.0 sends the
        ' first fixed string to Process.Start, and any other number sends the second.
        If CDbl(MainMenuHelper.DefaultTitle) = 1.0 Then
            System.Diagnostics.Process.Start(CallerVerifier.GetString2(-1143604565))
        Else
            System.Diagnostics.Process.Start(CallerVerifier.GetString2(-1144167143))
        End If
    End Sub
    Private Sub OpenGridEditorForm20(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button327.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144913774)) = False Then
                Dim ff As New GridEditorForm20(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenPageSetupForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button328.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144937172)) = False Then
                ' PageSetupForm is built from two empty strings; the rest of the sequence is
                ' unchanged.
                Dim ff As New PageSetupForm(String.Empty, String.Empty)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenRecordEditorForm16(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button329.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144881255)) = False Then
                ' RecordEditorForm16 takes the nine-argument shape plus a trailing String.Empty.
                Dim ff As New RecordEditorForm16(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing, String.Empty)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenRecordListForm20(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button330.ItemClick

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144907566)) = False Then
                Dim ff As New RecordListForm20(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenDataGridForm9(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button331.ItemClick

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144681723)) = False Then
                Dim ff As New DataGridForm9(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ShowWarningDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button3322.ItemClick
        ' ShowWarningDialog, ShowErrorDialog, ShowConfirmDialog2 and ShowQuestionDialog each pass
        ' AppHost, an empty string, one fixed string and another empty string to a different
        ' FormLauncher method.
        FormLauncher.ShowFormattedReport(Me, String.Empty, CallerVerifier.GetString2(-1143604247), String.Empty)
    End Sub
    Private Sub ShowErrorDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button78.ItemClick
        FormLauncher.ShowTextReport(Me, String.Empty, CallerVerifier.GetString2(-1143604334), String.Empty)
    End Sub
    Private Sub ShowProgressDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button79.ItemClick
        ' ShowProgressDialog and ShowCodeDialog call ShowEditDialog with identical arguments
        ' except the second, 7 here and 8 in ShowCodeDialog.
        FormLauncher.ShowEditDialog(Me, 7, 0, String.Empty, 0)
    End Sub
    Private Sub ShowCodeDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button80.ItemClick
        FormLauncher.ShowEditDialog(Me, 8, 0, String.Empty, 0)
    End Sub
    Private Sub ShowConfirmDialog2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button81.ItemClick
        FormLauncher.ShowSummaryReport(Me, String.Empty, CallerVerifier.GetString2(-1143604449), String.Empty)
    End Sub
    Private Sub ShowQuestionDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button82.ItemClick
        FormLauncher.ShowListReport(Me, String.Empty, CallerVerifier.GetString2(-1143604072), String.Empty)
    End Sub
    Private Sub OpenSettingsForm2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button83.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True)
            ' ControlTypeName is stored before the activation check, so it changes even when
            ' ActivateOwnedForm returns True and no form is built. Otherwise the new
            ' RecordListForm15 receives that same value as its second argument.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143604219)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143662166)) = False Then
                ' The activation key comes from a different lookup than the value in
                ' ControlTypeName, so the key checked is not derived from what the form is given.
                Dim ff As New RecordListForm15(CallerVerifier.GetString2(-1144975627), DataAccess.ControlTypeName, String.Empty, 0, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143603900)), 280, 580, CallerVerifier.GetString2(-1143603915), Nothing, -1, Nothing, String.Empty, True, True, True, True, True, True, True, True, True)
                Me.AddOwnedForm(ff)
                ff.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ShowCoqfWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button84.ItemClick
        Try

            ' The empty Catch keeps a failure in GetAlertWindow or Show from leaving this method,
            ' which also covers the call made from OnAlertClick.
            AppHost.AppHost.GetAlertWindow().Show(Me)
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' MainForm5, FileCopyForm2 and GridEditorForm14 are opened with the activation check but with
    ''' no wait form or Try block, so construction errors are not caught here.
    ''' </summary>
    Private Sub OpenMainForm5(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button85.ItemClick
        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144190055)) = False Then
            Dim ff As New MainForm5(False)
            Me.AddOwnedForm(ff)
            ff.Show()
        End If


    End Sub
    Private Sub OnAlertClick(sender As Object, e As AlertClickEventArgs) Handles NotificationAlerter.AlertClick
        ' The alert click reuses ShowCoqfWindow. Passing Nothing for sender and e works because
        ' that handler reads neither.
        ShowCoqfWindow(Nothing, Nothing)
    End Sub

    Private Sub ShowNinthWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button86.ItemClick
        AppHost.AppHost.GetNinthWindow().Show(Me)
    End Sub
    Private Sub OpenFileCopyForm2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button87.ItemClick
        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144494600)) = False Then
            Dim ff As New FileCopyForm2(False)
            Me.AddOwnedForm(ff)
            ff.Show()
        End If


    End Sub
    Private Sub ShowCotcWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button88.ItemClick
        Try
            ' Like ShowCoqfWindow, this window is shown inside an empty Try/Catch, while the
            ' neighbouring ShowCoszWindow and ShowCowgWindow have none.
            AppHost.AppHost.GetTenthWindow().Show(Me)
        Catch
        End Try
    End Sub
    Private Sub ShowCoszWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button89.ItemClick
        AppHost.AppHost.GetEleventhWindow().Show(Me)
    End Sub
    Private Sub ShowCowgWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button90.ItemClick
        AppHost.AppHost.GetTwelfthWindow().Show(Me)
    End Sub
    Private Sub OpenGridEditorForm14(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button91.ItemClick
        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144680123)) = False Then
            ' GridEditorForm14 receives an extra leading lookup string before the usual pair of
            ' shared lookups.
            Dim ff As New GridEditorForm14(CallerVerifier.GetString2(-1143603963), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
            Me.AddOwnedForm(ff)
            ff.Show()
        End If

    End Sub
    Private Sub ShowCotaWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button92.ItemClick
        AppHost.AppHost.GetThirteenthWindow().Show(Me)
    End Sub
    Private Sub ShowCotbWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button93.ItemClick
        AppHost.AppHost.GetFourteenthWindow().Show(Me)
    End Sub
    Private Sub ShowInfoPrompt(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button94.ItemClick
        ' Unlike ShowInfoDialog3, no ControlTypeName is written; an empty string is passed in its
        ' place, and the flag pattern differs in the first and third positions.
        FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143603480)), String.Empty, True, False, True, False, True)
    End Sub
    Private Sub ShowListDialog2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button95.ItemClick
        Try
            ' OpenReportList gets two Nothing arguments and an empty string, and any exception it
            ' raises is dropped by the empty Catch.
            FormLauncher.OpenReportList(Me, Nothing, Nothing, String.Empty, True, False, True, False, True)
        Catch
        End Try
    End Sub
    Private Sub ShowCoupWindowGuarded(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles GetButtonItem01.ItemClick
        Try
            AppHost.AppHost.GetEighthWindow().Show(Me)
        Catch
        End Try
    End Sub
End Class
