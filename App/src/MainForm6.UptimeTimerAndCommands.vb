' Handles the host form's bar-item clicks and the ticks of Timer6. Most click handlers follow one
' pattern. They show a DevExpress wait panel owned by this form and ask
' FormLauncher.ActivateOwnedForm about a key. Only when it returns False do they construct a form,
' add it as an owned form and show it, reporting construction errors in a message box. Other
' handlers forward to handlers declared elsewhere in the class, or show shared window instances
' from AppHost.AppHost with this form as owner. The timer counts seconds since
' AppHelper.LastSyncTime against MainMenuHelper.MaxSeats and sends the user back to the main menu
' when the count passes that limit. The count restarts whenever the Time value read into Config
' changes.
Option Strict On
Option Explicit On
Option Infer Off

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class AppHost
    Inherits XtraForm

    ''' <summary>
    ''' Refreshed on every Timer6 tick by MainMenuHelper.GetLastInputInfo. Only its Size and Time
    ''' members are used in this file: Size is written before each read, and Time is compared
    ''' against ItemCount.
    ''' </summary>
    Private Config As MainMenuHelper.LastInputInfo
    ''' <summary>
    ''' Holds the last Config.Time value seen by OnUptimeTick. It starts at 0, so the first tick
    ''' whose Config.Time is nonzero counts as a change, restarts AppHelper.LastSyncTime and writes
    ''' the clock caption.
    ''' </summary>
    Private ItemCount As Integer

    ''' <summary>
    ''' Pattern shared by the launch handlers below. The wait panel is shown first so it covers
    ''' construction of the form. A new form is built only when ActivateOwnedForm returns False for
    ''' the key. Finally closes the panel on every path. When construction throws, the Catch closes
    ''' it first, so it cannot cover the message, and shows the exception message.
    ''' </summary>
    Private Sub OpenDocumentForm(sender As Object, e As ItemClickEventArgs) Handles Button516.ItemClick
        Try
            ' The two True values turn on fade-in and fade-out. The final False lets ShowForm
            ' return without throwing when a wait form is already open, which matters if a second
            ' click arrives before the first panel closes.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "S1-085") Then
                ' ReportSelectionForm is built with an empty string as its only argument, so it
                ' opens without any preset value passed from here.
                Dim frm As New ReportSelectionForm(String.Empty)
                ' AddOwnedForm makes the new form minimize, restore and close together with this
                ' form and keeps it in front of this form.
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenReportForm3(sender As Object, e As ItemClickEventArgs) Handles Button517.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "S1-009") Then
                ' Arguments follow the shape shared by most grid forms in this file: two values
                ' from CallerVerifier.GetString2, two empty strings, three True flags and two
                ' Nothing values. DataGridForm19 takes three more, given here as 0, 0 and an empty
                ' string.
                Dim frm As New DataGridForm19(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing, 0, 0, String.Empty)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            ' Finally still runs after this Catch, so CloseForm is called twice on the error path.
            ' Passing False keeps the second call from throwing once the panel is already closed.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RunPrimaryCommand(sender As Object, e As ItemClickEventArgs) Handles Button518.ItemClick
        ' Forwards to OpenRecordGridForm14 with Nothing for sender and e, so that handler must
        ' work without either argument. Any wait panel or duplicate-form check is that handler's
        ' own.
        OpenRecordGridForm14(Nothing, Nothing)
    End Sub

    Private Sub RunSecondaryCommand(sender As Object, e As ItemClickEventArgs) Handles Button519.ItemClick
        ' Same forwarding as above, with Nothing arguments, to OpenRecordEditorForm22.
        OpenRecordEditorForm22(Nothing, Nothing)
    End Sub

    Private Sub OpenCounterForm(sender As Object, e As ItemClickEventArgs) Handles Button520.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "S1-073") Then
                ' ReportForm3 takes two integer arguments, both passed as 0.
                Dim frm As New ReportForm3(0, 0)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenTemplateForm2(sender As Object, e As ItemClickEventArgs) Handles Button521.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "S1-011") Then
                ' Same nine arguments as the other grid forms, without the three extra values
                ' DataGridForm19 receives.
                Dim frm As New DataGridForm15(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RunTertiaryCommand(sender As Object, e As ItemClickEventArgs) Handles Button522.ItemClick
        ' Forwards to OpenItemGridForm2 with Nothing arguments.
        OpenItemGridForm2(Nothing, Nothing)
    End Sub

    Private Sub ShowMainWindow(sender As Object, e As ItemClickEventArgs) Handles Button523.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' No ActivateOwnedForm check here. The main window is shown with this form as owner, or
            ' brought forward when it is already visible.
            If AppHost.AppHost.MainWindow().Visible Then
                AppHost.AppHost.MainWindow().Activate()
            Else
                ' Show(Me) sets this form as owner only on this branch. Activate on the visible
                ' branch leaves the window's existing owner unchanged. The Catch and Finally still
                ' close the panel if MainWindow() itself throws.
                AppHost.AppHost.MainWindow().Show(Me)
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenProfileForm4(sender As Object, e As ItemClickEventArgs) Handles Button524.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "S1-016") Then
                ' ReportFilterForm13, ReportFilterForm15, ReportOptionsForm8 and DateRangeForm are
                ' all built from an empty string followed by two Nothing values.
                Dim frm As New ReportFilterForm13(String.Empty, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenNotesForm(sender As Object, e As ItemClickEventArgs) Handles Button525.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "S1-006") Then
                ' Same leading arguments as the filter forms, plus a trailing empty string.
                Dim frm As New ReportDateRangeForm(String.Empty, Nothing, Nothing, String.Empty)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenFilterForm2(sender As Object, e As ItemClickEventArgs) Handles Button526.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "S1-013") Then
                Dim frm As New ReportFilterForm15(String.Empty, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenBlankForm(sender As Object, e As ItemClickEventArgs) Handles Button527.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "S1-014") Then
                ' GeneratorForm, like DateRangeFilterForm3 and EditorForm3 further down, is built
                ' with no arguments.
                Dim frm As New GeneratorForm()
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs two independent steps on each tick, in a fixed order. The first is the timeout check
    ''' against MaxSeats. The second is the reset on a changed Config.Time, which is why a change
    ''' seen on this tick cannot prevent an alert already due on this tick.
    ''' </summary>
    Private Sub OnUptimeTick(sender As Object, e As EventArgs) Handles Timer6.Tick
        ' Len on a structure variable gives its size in bytes. That size is stored into Size
        ' before Config is handed to GetLastInputInfo, and it is rewritten on every tick.
        Config.Size = Len(Config)
        MainMenuHelper.GetLastInputInfo(Config)
        ' Whole seconds from AppHelper.LastSyncTime to now. Example: a LastSyncTime of 10:00:00
        ' and a current time of 10:05:01 give 301.
        AppHelper.LastCheckTicks = DateDiff(DateInterval.Second, AppHelper.LastSyncTime, Now) 'GET TIME DIFF BETWEEN 2 DATE
        ' Fires only when the count lies strictly between MaxSeats and 999999999. With MaxSeats at
        ' 300, the 301 above fires, while exactly 300 does not. A LastSyncTime still at the
        ' default Date value gives tens of billions of seconds, which is above the upper bound, so
        ' no alert is raised.
        If AppHelper.LastCheckTicks > MainMenuHelper.MaxSeats And AppHelper.LastCheckTicks < 999999999 Then
            ' The translated "bar" text is used as a format string with the elapsed seconds as
            ' argument {0}. 5000 is passed as ShowErrorAlert's second argument.
            GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate("bar"), AppHelper.LastCheckTicks), 5000)
            ' Called with Nothing arguments. ReturnToMainMenu swallows its own exceptions, so the
            ' tick always goes on to reset LastSyncTime below.
            ReturnToMainMenu(Nothing, Nothing)
            ' Restarting the count stops the next tick from raising the alert again at once.
            ' Without it, every tick would repeat the alert and the menu switch until Config.Time
            ' changed.
            AppHelper.LastSyncTime = Now
        End If

        'hien thi ngay━gio → sua Diem label tiep theo ngay━gio
        If ItemCount <> Config.Time Then
            ' Entered only when Config.Time differs from the stored value. A changed value
            ' restarts the seconds count, so it only grows while Time stays the same between
            ' ticks.
            AppHelper.LastSyncTime = Now
            ' Now is turned to text by the & operator, so the caption follows the current
            ' culture's date and time format. The caption is refreshed only on a change, not on
            ' every tick.
            StaticItem013.Caption = "Ngày━giờ ➜ " & Now
            ' Storing the new value keeps later ticks with the same Time from resetting
            ' LastSyncTime again.
            ItemCount = Config.Time
        End If
    End Sub

    ''' <summary>
    ''' Also called from OnUptimeTick with Nothing arguments, so neither sender nor e may be used
    ''' here.
    ''' </summary>
    Private Sub ReturnToMainMenu(sender As Object, e As ItemClickEventArgs) Handles Button528.ItemClick
        Try
            ' Other forms are hidden relative to the main menu first, then this form hides itself,
            ' and only then is the main menu shown with this form as owner.
            AppHelper.SetOtherFormsVisible(AppHost.AppHost.MainMenu(), False)
            MyBase.Visible = False
            ' This form remains the main menu's owner while hidden. The empty Catch ends the
            ' sequence silently, so whichever steps ran before an exception stay in effect.
            AppHost.AppHost.MainMenu().Show(Me)
        Catch
        End Try
    End Sub

    Private Sub ShowInfoMessage2(sender As Object, e As ItemClickEventArgs) Handles Button529.ItemClick
        ' No wait panel or Try here, so an exception from FormLauncher leaves the handler. The
        ' same holds for the other direct FormLauncher and window calls below.
        FormLauncher.OpenDocumentPreview2(Me, String.Empty, CallerVerifier.GetString2(-1143617764), String.Empty)
    End Sub

    Private Sub ShowWarningMessage(sender As Object, e As ItemClickEventArgs) Handles Button530.ItemClick
        ' Same call shape as the handler above, with a different GetString2 value and
        ' FormLauncher.OpenReportForm as the target.
        FormLauncher.OpenReportForm(Me, String.Empty, CallerVerifier.GetString2(-1143617343), String.Empty)
    End Sub

    Private Sub RunExportCommand(sender As Object, e As ItemClickEventArgs) Handles Button531.ItemClick
        ' Forwards to ShowCotqWindow with Nothing arguments.
        ShowCotqWindow(Nothing, Nothing)
    End Sub

    Private Sub RunImportCommand(sender As Object, e As ItemClickEventArgs) Handles Button532.ItemClick
        ' Forwards to ShowCorkWindow with Nothing arguments.
        ShowCorkWindow(Nothing, Nothing)
    End Sub

    Private Sub OpenSearchForm2(sender As Object, e As ItemClickEventArgs) Handles Button533.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "S1-045") Then
                ' DateRangeForm takes the same empty string and two Nothing values as the filter
                ' forms above.
                Dim frm As New DateRangeForm(String.Empty, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenExportForm4(sender As Object, e As ItemClickEventArgs) Handles Button534.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "S1-007") Then
                Dim frm As New ReportOptionsForm8(String.Empty, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenPrintForm2(sender As Object, e As ItemClickEventArgs) Handles Button535.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "S1-002") Then
                ' EditorForm takes the same nine arguments as the grid forms.
                Dim frm As New EditorForm(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RunPrintPreview(sender As Object, e As ItemClickEventArgs) Handles Button536.ItemClick
        ' Makes Button536 behave exactly like Button535 by calling that handler with Nothing
        ' arguments.
        OpenPrintForm2(Nothing, Nothing)
    End Sub

    Private Sub ClearCacheCommand(sender As Object, e As ItemClickEventArgs) Handles Button537.ItemClick
        ' This handler and ResetCacheCommand make the identical call, so both buttons open the
        ' translation editor.
        TranslationModule.ShowTranslationEditor()
    End Sub

    Private Sub ResetCacheCommand(sender As Object, e As ItemClickEventArgs) Handles Button538.ItemClick
        TranslationModule.ShowTranslationEditor()
    End Sub

    Private Sub ShowHelpWindow(sender As Object, e As ItemClickEventArgs) Handles Button539.ItemClick
        ' The shared instance from AppHost.AppHost is shown with this form as owner. Like the
        ' window handlers below, it has no wait panel or exception handling.
        AppHost.AppHost.HelpWindow().Show(Me)
    End Sub

    Private Sub ShowAboutDialog2(sender As Object, e As ItemClickEventArgs) Handles Button540.ItemClick
        ' Unlike the two similar FormLauncher calls above, the third argument is first passed
        ' through TranslationModule.Translate.
        FormLauncher.OpenPreviewReport(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143617398)), String.Empty)
    End Sub

    Private Sub ShowLogWindow(sender As Object, e As ItemClickEventArgs) Handles Button541.ItemClick
        AppHost.AppHost.LogWindow().Show(Me)
    End Sub

    Private Sub ShowOptionsWindow(sender As Object, e As ItemClickEventArgs) Handles Button542.ItemClick
        AppHost.AppHost.OptionsWindow().Show(Me)
    End Sub

    Private Sub ShowUsersWindow(sender As Object, e As ItemClickEventArgs) Handles Button543.ItemClick
        AppHost.AppHost.UsersWindow().Show(Me)
    End Sub

    Private Sub ShowReportsWindow(sender As Object, e As ItemClickEventArgs) Handles Button544.ItemClick
        AppHost.AppHost.ReportsWindow().Show(Me)
    End Sub

    Private Sub OnFormShown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            ' The empty Catch means a failure while recording usage never interrupts the Shown
            ' event. The second argument is passed as False.
            LicenseManager.RecordUsage(FormLauncher.ServerName, False)
        Catch
        End Try
    End Sub

    Private Sub OpenArchiveForm(sender As Object, e As ItemClickEventArgs) Handles Button545.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' From here on, the ActivateOwnedForm key comes from CallerVerifier.GetString2 instead
            ' of a literal.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144671249)) Then
                Dim frm As New RecordGridForm3(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenSetupForm(sender As Object, e As ItemClickEventArgs) Handles Button546.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143670067)) Then
                ' DateRangeFilterForm3 needs no arguments.
                Dim frm As New DateRangeFilterForm3()
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenBackupForm2(sender As Object, e As ItemClickEventArgs) Handles Button153.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144903215)) Then
                ' Only the form type and the lookup key differ from the neighbouring grid
                ' handlers. The nine constructor arguments are the same.
                Dim frm As New RecordGridForm30(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenRestoreForm(sender As Object, e As ItemClickEventArgs) Handles Button163.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144904467)) Then
                Dim frm As New RecordGridForm(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenAuditForm(sender As Object, e As ItemClickEventArgs) Handles Button172.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144903921)) Then
                Dim frm As New RecordGridForm20(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenUserListForm(sender As Object, e As ItemClickEventArgs) Handles Button183.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144903642)) Then
                Dim frm As New RecordGridForm15(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenTagForm(sender As Object, e As ItemClickEventArgs) Handles Button193.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144965715)) Then
                ' ReportOptionsForm4 takes a single empty string.
                Dim frm As New ReportOptionsForm4(String.Empty)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenCurrentChildForm2(sender As Object, e As ItemClickEventArgs) Handles Button20.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143120987)) Then
                ' No form is constructed here. The instance returned by
                ' AppHost.AppHost.CurrentChildForm is added as owned, and a second call to the
                ' same accessor is shown.
                AddOwnedForm(AppHost.AppHost.CurrentChildForm())
                AppHost.AppHost.CurrentChildForm().Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenHistoryForm2(sender As Object, e As ItemClickEventArgs) Handles Button212.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143617439)) Then
                ' EditorForm3 needs no arguments.
                Dim frm As New EditorForm3()
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenScheduleForm(sender As Object, e As ItemClickEventArgs) Handles Button223.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144880725)) Then
                Dim frm As New RecordListForm11(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenContactForm4(sender As Object, e As ItemClickEventArgs) Handles Button232.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144880810)) Then
                Dim frm As New GridEditorForm17(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenInvoiceForm3(sender As Object, e As ItemClickEventArgs) Handles Button243.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144877838)) Then
                ' LookupSelectionForm receives the same nine arguments as the grid forms, despite
                ' its different type.
                Dim frm As New LookupSelectionForm(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenLicenseForm2(sender As Object, e As ItemClickEventArgs) Handles Button252.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144880308)) Then
                Dim frm As New GridEditorForm2(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenMailForm(sender As Object, e As ItemClickEventArgs) Handles Button263.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144880448)) Then
                ' LookUpGridForm is built the same way as LookupSelectionForm above.
                Dim frm As New LookUpGridForm(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenStatsForm(sender As Object, e As ItemClickEventArgs) Handles Button27.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144880106)) Then
                ' As in every handler of this shape, the wait panel opens before the lookup, so it
                ' covers ActivateOwnedForm as well as construction.
                Dim frm As New RecordGridForm39(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenTaskForm3(sender As Object, e As ItemClickEventArgs) Handles Button584.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144879088)) Then
                ' GridEditForm5 follows the same nine-argument pattern.
                Dim frm As New GridEditForm5(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenLayoutForm(sender As Object, e As ItemClickEventArgs) Handles Button585.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207912)) Then
                ' RecordGridForm38 receives the same nine arguments as the other grid forms.
                ' Between these handlers only the type, the lookup key and the handled button
                ' differ.
                Dim frm As New RecordGridForm38(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Close Waiting Panel
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Class
