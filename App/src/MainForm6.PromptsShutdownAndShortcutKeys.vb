' Wires ribbon buttons, alert clicks and keyboard shortcuts on the main AppHost form to the
' windows, dialogs and script runs they start. Most prompt handlers store a looked-up string in
' the shared DataAccess.ControlTypeName and then pass that same field to a FormLauncher preview
' method. The window launchers show a wait form and ask ActivateOwnedForm for an existing window,
' creating and showing a new owned child only when it returns False. The three alert handlers
' build a filter string from a stored byte setting and today's date before opening a view. The
' shutdown handlers check a feature permission and ask for confirmation before running fixed
' script lists, and HandleShortcutKeys maps key combinations onto these handlers, registry-backed
' flags and caption markers.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraSplashScreen
Imports Microsoft.Win32

Partial Public NotInheritable Class AppHost
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The value is written to DataAccess.ControlTypeName before the launcher call and that field,
    ''' not a local, is what gets passed, so it remains readable from DataAccess after the call
    ''' returns; every prompt handler down to OpenPrintPrompt follows this shape and differs only in
    ''' its lookup keys and launcher method.
    ''' </summary>
    Private Sub OpenSettingsPrompt(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button164.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143660725)
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143660778)), DataAccess.ControlTypeName)
    End Sub

    Private Sub OpenReportPrompt(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button165.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143611171)
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143692929)), DataAccess.ControlTypeName)
    End Sub

    Private Sub OpenExportPrompt(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button166.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143611272)
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143611367)), DataAccess.ControlTypeName)
    End Sub

    Private Sub OpenImportPrompt(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button167.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143610934)
        ' Unlike its neighbours, this prompt goes through OpenHtmlPreview rather than
        ' OpenReportTemplateAlt, with the same argument order.
        FormLauncher.OpenHtmlPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143691823)), DataAccess.ControlTypeName)
    End Sub

    Private Sub OpenFilterPrompt(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button168.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143610987)
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143611132)), DataAccess.ControlTypeName)
    End Sub

    Private Sub OpenSortPrompt(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button169.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143610657)
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143610802)), DataAccess.ControlTypeName)
    End Sub

    Private Sub OpenGroupPrompt(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button170.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143610855)
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143610447)), DataAccess.ControlTypeName)
    End Sub

    Private Sub OpenColumnPrompt(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button171.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143610506)
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143610130)), DataAccess.ControlTypeName)
    End Sub

    Private Sub OpenDetailPrompt(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarItem09.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143610181)
        ' OpenPrintPreview takes five extra Boolean flags after the shared ControlTypeName; this
        ' handler and OpenSummaryPrompt pass an identical set, with only the last flag True.
        FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143610340)), DataAccess.ControlTypeName, False, False, False, False, True)
    End Sub

    Private Sub OpenSummaryPrompt(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button173.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143609951)
        FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143610086)), DataAccess.ControlTypeName, False, False, False, False, True)
    End Sub

    Private Sub OpenPrintPrompt(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button174.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143609689)
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143692581)), DataAccess.ControlTypeName)
    End Sub

    ''' <summary>
    ''' Any exception is caught and dropped, and the Finally block closes the wait form whether or
    ''' not a child was created; CloseForm(False) is the DevExpress overload that does not throw
    ''' when no splash form is open.
    ''' </summary>
    Private Sub OpenRecordGridForm37(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button175.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' A True result means an existing window was handled, so nothing new is built; only
            ' False leads to constructing RecordGridForm37.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144853006)) Then
                ' The -1144101327 and -1144004860 lookups and the three True flags recur in the
                ' other grid and editor launchers below; this constructor is the only one here
                ' taking two trailing Nothing values instead of one.
                Dim childForm As New RecordGridForm37(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                ' Adding the child to this form's owned forms follows standard WinForms ownership:
                ' it stays in front of the main window and closes with it.
                Me.AddOwnedForm(childForm)
                childForm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ShowMainPanel(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarItem13.ItemClick
        ' Show() is called without an owner, unlike the Show(Me) calls further down, so this
        ' window is not owned by the main form.
        AppHost.AppHost.cosh.Show()
    End Sub

    Private Sub ShowLookUpDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarItem14.ItemClick
        ' Passes a translated title and caption, two looked-up strings and the fixed numbers 350,
        ' 600 and 79 straight through to OpenLookUpChildForm; nothing else on this form is
        ' touched.
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143609724)), CallerVerifier.GetString2(-1144892748), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143609767)), Nothing, 350, 600, String.Empty, Nothing, 79)
    End Sub

    Private Sub OpenRecordGridForm23(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button178.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144893131)) Then
                Dim childForm As New RecordGridForm23(CallerVerifier.GetString2(-1143609798), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(childForm)
                childForm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' The seven SetFilterState handlers differ only in the second ShowEditDialog argument, which
    ''' runs from -1 to 5; the empty string in fourth position is where ShowStatusAlert supplies its
    ''' built filter text.
    ''' </summary>
    Private Sub SetFilterStateNegative(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button179.ItemClick
        FormLauncher.ShowEditDialog(Me, -1, 0, String.Empty, 0)
    End Sub

    Private Sub SetFilterStateZero(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarItem17.ItemClick
        FormLauncher.ShowEditDialog(Me, 0, 0, String.Empty, 0)
    End Sub

    Private Sub SetFilterStateOne(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button181.ItemClick
        FormLauncher.ShowEditDialog(Me, 1, 0, String.Empty, 0)
    End Sub

    Private Sub SetFilterStateTwo(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button1822.ItemClick
        FormLauncher.ShowEditDialog(Me, 2, 0, String.Empty, 0)
    End Sub

    Private Sub SetFilterStateThree(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button1832.ItemClick
        FormLauncher.ShowEditDialog(Me, 3, 0, String.Empty, 0)
    End Sub

    Private Sub SetFilterStateFour(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button184.ItemClick
        FormLauncher.ShowEditDialog(Me, 4, 0, String.Empty, 0)
    End Sub

    Private Sub SetFilterStateFive(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button185.ItemClick
        FormLauncher.ShowEditDialog(Me, 5, 0, String.Empty, 0)
    End Sub

    Private Sub ClearSearchLookUps(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button186.ItemClick
        ' This handler and ResetSearchLookUps both pass Nothing for the two trailing arguments and
        ' differ only in calling OpenLookUpEditor versus OpenLookUpSearch.
        FormLauncher.OpenLookUpEditor(Me, Nothing, Nothing)
    End Sub

    Private Sub OpenNoticePrompt(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button187.ItemClick
        ' The preview text comes straight from the lookup without TranslationModule, unlike most
        ' prompts above; OpenLinkPrompt does the same through OpenHtmlPreview.
        FormLauncher.OpenTextPreview(Me, String.Empty, CallerVerifier.GetString2(-1143609854), String.Empty)
    End Sub

    ''' <summary>
    ''' Shows the window reached through AppHost.AppHost.coug between opening and closing the wait
    ''' form; a failure in Show is swallowed and the Finally still closes the wait form.
    ''' </summary>
    Private Sub OpenCougWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button188.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            AppHost.AppHost.coug.Show()
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ResetSearchLookUps(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button189.ItemClick
        FormLauncher.OpenLookUpSearch(Me, Nothing, Nothing)
    End Sub

    Private Sub OpenLinkPrompt(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button190.ItemClick
        FormLauncher.OpenHtmlPreview(Me, String.Empty, CallerVerifier.GetString2(-1143609349), String.Empty)
    End Sub

    Private Sub OpenCouhWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button191.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            AppHost.AppHost.couh.Show()
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a byte setting, then concatenates looked-up fragments, a Boolean literal, today's
    ''' quoted short date and the byte as decimal text, so a stored value of 7 appears as "7" in the
    ''' filter. The result goes into DataAccess.ControlTypeName and is passed as the fourth
    ''' ShowEditDialog argument with -1, matching SetFilterStateNegative except that the filter is
    ''' filled in. Any failure, including in the lookup, ends the handler with nothing shown.
    ''' </summary>
    Private Sub ShowStatusAlert(sender As Object, e As AlertClickEventArgs) Handles RibbonAlerter43.AlertClick
        Try
            Dim settingValue As Byte = DataAccess2.GetByteByLookup(CallerVerifier.GetString2(-1143646558))
            ' The date is read once and used for both quoted occurrences, so the two date
            ' conditions in the filter always carry the same day even if the click happens across
            ' midnight.
            Dim today As String = AppHelper.GetTodayShortDate()
            ' The fragments -1143609408, -1144066343 and -1143646680 are shared by all three alert
            ' handlers; only the fragment after the first date and the closing fragment differ per
            ' alert.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143609408) & AppHelper.GetBooleanLiteral() & CallerVerifier.GetString2(-1144066343) & AppHelper.FormatQuotedDate(today) & CallerVerifier.GetString2(-1143646643) & settingValue.ToString & CallerVerifier.GetString2(-1143646680) & AppHelper.GetBooleanLiteral() & CallerVerifier.GetString2(-1144066343) & AppHelper.FormatQuotedDate(today) & CallerVerifier.GetString2(-1143609387)
            FormLauncher.ShowEditDialog(Me, -1, 0, DataAccess.ControlTypeName, 0)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Calls bxaf with no arguments; the click's sender and event data are not forwarded.
    ''' </summary>
    Private Sub RunDetailsAlert(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RunDetailsButton.ItemClick
        bxaf()
    End Sub

    ''' <summary>
    ''' Same filter assembly as ShowStatusAlert with its own byte setting and two distinct
    ''' fragments; the result is opened with ShowChartPreview instead of an edit dialog.
    ''' </summary>
    Private Sub ShowDetailsAlert(sender As Object, e As AlertClickEventArgs) Handles RibbonAlerter45.AlertClick
        Try
            Dim settingValue As Byte = DataAccess2.GetByteByLookup(CallerVerifier.GetString2(-1143646381))
            Dim today As String = AppHelper.GetTodayShortDate()
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143609408) & AppHelper.GetBooleanLiteral() & CallerVerifier.GetString2(-1144066343) & AppHelper.FormatQuotedDate(today) & CallerVerifier.GetString2(-1143646064) & settingValue.ToString & CallerVerifier.GetString2(-1143646680) & AppHelper.GetBooleanLiteral() & CallerVerifier.GetString2(-1144066343) & AppHelper.FormatQuotedDate(today) & CallerVerifier.GetString2(-1143609419)
            FormLauncher.ShowChartPreview(Me, String.Empty, CallerVerifier.GetString2(-1144843258), DataAccess.ControlTypeName)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Third variant of the alert filter, built from its own setting and fragments and opened
    ''' through ShowListPreview.
    ''' </summary>
    Private Sub ShowWarningAlert(sender As Object, e As AlertClickEventArgs) Handles RibbonAlerter46.AlertClick
        Try
            Dim settingValue As Byte = DataAccess2.GetByteByLookup(CallerVerifier.GetString2(-1143645919))
            Dim today As String = AppHelper.GetTodayShortDate()
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143609408) & AppHelper.GetBooleanLiteral() & CallerVerifier.GetString2(-1144066343) & AppHelper.FormatQuotedDate(today) & CallerVerifier.GetString2(-1143645550) & settingValue.ToString & CallerVerifier.GetString2(-1143646680) & AppHelper.GetBooleanLiteral() & CallerVerifier.GetString2(-1144066343) & AppHelper.FormatQuotedDate(today) & CallerVerifier.GetString2(-1143609477)
            FormLauncher.ShowListPreview(Me, String.Empty, CallerVerifier.GetString2(-1143661735), DataAccess.ControlTypeName)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same wait-form and reuse flow as OpenRecordGridForm37; ReportFilterForm6 and
    ''' ReportFilterForm5 take only an empty string and two Nothing values.
    ''' </summary>
    Private Sub OpenReportFilterForm6(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button1922.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143609516)) Then
                Dim childForm As New ReportFilterForm6(String.Empty, Nothing, Nothing)
                Me.AddOwnedForm(childForm)
                childForm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenReportFilterForm5(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button1932.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143609540)) Then
                Dim childForm As New ReportFilterForm5(String.Empty, Nothing, Nothing)
                Me.AddOwnedForm(childForm)
                childForm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Show(Me) makes the cotz window owned by this form, unlike the unowned Show() in
    ''' ShowMainPanel.
    ''' </summary>
    Private Sub OpenCotzWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button194.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            AppHost.AppHost.cotz.Show(Me)
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same reuse flow; RecordEditorForm8, RecordGridForm12 and RecordGridForm23 receive the same
    ''' trailing arguments, which is one Nothing fewer than RecordGridForm37.
    ''' </summary>
    Private Sub OpenRecordEditorForm8(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button195.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144377385)) Then
                Dim childForm As New RecordEditorForm8(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(childForm)
                childForm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenRecordGridForm12(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button196.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144357474)) Then
                Dim childForm As New RecordGridForm12(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(childForm)
                childForm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other Show(Me) launchers, there is no wait form and no Try block, so an exception
    ''' from Show is not caught here.
    ''' </summary>
    Private Sub OpenCovpWindow(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button197.ItemClick
        AppHost.AppHost.covp.Show(Me)
    End Sub

    ''' <summary>
    ''' Permission 179 is checked first; when denied, an error box with AppHelper.AppInfo appended
    ''' is shown, this form is closed and the handler returns before any prompt. When allowed, only
    ''' Yes on the Yes/No/Cancel question runs the scripts, and because Button2 is the default,
    ''' pressing Enter answers No and nothing runs. Exceptions are swallowed.
    ''' </summary>
    Private Sub ConfirmShutdownSmall(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button220.ItemClick
        Try
            If Not MainMenuHelper.IsFeatureAllowed(179, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143451159)) & CallerVerifier.GetString2(-1143609597) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143609570)), TranslationModule.Translate(CallerVerifier.GetString2(-1143609299)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim scripts As New List(Of String)
                scripts.Add(CallerVerifier.GetString2(-1143608886))
                scripts.Add(CallerVerifier.GetString2(-1143608958))
                ' All three shutdown variants pass the same fixed arguments to
                ' RunScriptsWithProgressAndSql; only the permission number, the error fragment and
                ' the script list differ.
                DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as ConfirmShutdownSmall with permission 182, its own untranslated error fragment
    ''' before AppInfo, and a different pair of scripts.
    ''' </summary>
    Private Sub ConfirmShutdownMedium(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button221.ItemClick
        Try
            If Not MainMenuHelper.IsFeatureAllowed(182, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143451159)) & CallerVerifier.GetString2(-1143609042) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143609570)), TranslationModule.Translate(CallerVerifier.GetString2(-1143609299)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim scripts As New List(Of String)
                scripts.Add(CallerVerifier.GetString2(-1143609031))
                scripts.Add(CallerVerifier.GetString2(-1143608587))
                DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same flow with permission 185 and four scripts instead of two.
    ''' </summary>
    Private Sub ConfirmShutdownLarge(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button2222.ItemClick
        Try
            If Not MainMenuHelper.IsFeatureAllowed(185, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143451159)) & CallerVerifier.GetString2(-1143608697) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143609570)), TranslationModule.Translate(CallerVerifier.GetString2(-1143609299)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim scripts As New List(Of String)
                scripts.Add(CallerVerifier.GetString2(-1143608686))
                scripts.Add(CallerVerifier.GetString2(-1143608776))
                scripts.Add(CallerVerifier.GetString2(-1143608448))
                scripts.Add(CallerVerifier.GetString2(-1143608484))
                DataAccess2.RunScriptsWithProgressAndSql(Me, scripts, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the dialog closes, and the explicit Dispose is needed because
    ''' WinForms does not dispose a form shown modally when it closes. Plain F10 calls this with
    ''' Nothing arguments, which works because the arguments are never read.
    ''' </summary>
    Private Sub OpenBbaDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button2232.ItemClick
        Try
            Dim slotForm As New SaveSlotForm(False)
            Me.AddOwnedForm(slotForm)
            slotForm.ShowDialog()
            slotForm.Dispose()
        Catch
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Branches are tested top to bottom and the first match wins, so order matters. Alt+Shift+F10
    ''' is tested before plain F10, so the plain F10 branch fires for F10 with any other modifiers,
    ''' e.g. Alt+F10 or Ctrl+F10 opens the SaveSlotForm dialog. Alt+Shift+E reaches the cursor reset
    ''' before the Alt+E branch, whereas Alt+C, Alt+F, Alt+H, Alt+Q and Alt+B never test Shift, so
    ''' adding Shift still triggers them.
    ''' </summary>
    Private Sub HandleShortcutKeys(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' VB's And does not short-circuit, but all three operands are plain Boolean
            ' properties, so evaluating every one has no side effect.
            If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then
                ' Flips the flag, gives ToolbarItem02 the translated text plus a suffix when
                ' enabled or the bare text when disabled, then writes the new state as a DWord
                ' through DataAccess.SettingsKey.
                FormLauncher.IsEnabled = Not FormLauncher.IsEnabled
                If FormLauncher.IsEnabled Then
                    ToolbarItem02.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143650405)) & CallerVerifier.GetString2(-1144129049)
                Else
                    ToolbarItem02.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143650405))
                End If
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144336600), FormLauncher.IsEnabled, RegistryValueKind.DWord)
            ElseIf e.KeyCode = Keys.F10 Then
                OpenBbaDialog(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.F12 Then
                ' F12 and F11 act only when CodeChars at index 6 equals the looked-up string;
                ' otherwise the key does nothing. A CodeChars shorter than seven elements would
                ' throw, which the Catch below turns into a timed alert.
                If FormLauncher.CodeChars(6) = CallerVerifier.GetString2(-1144101506) Then
                    RunUpdate(Nothing, Nothing)
                End If
            ElseIf e.KeyCode = Keys.F11 Then
                If FormLauncher.CodeChars(6) = CallerVerifier.GetString2(-1144101506) Then
                    AppHost.AppHost.cotr.Show(Me)
                End If
            ElseIf e.KeyCode = Keys.U And e.Alt And e.Shift Then
                AppHost.AppHost.cowb.Show(Me)
            ElseIf e.KeyCode = Keys.Y And e.Alt And e.Shift Then
                ' A new MainForm5 is created on every Alt+Shift+Y with no ActivateOwnedForm check,
                ' so repeated presses open several instances.
                Dim mainForm As New MainForm5(False)
                Me.AddOwnedForm(mainForm)
                mainForm.Show()
            ElseIf e.KeyCode = Keys.G And e.Alt And e.Shift Then
                OpenChildForm(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.D And e.Alt And e.Shift Then
                ShowSecondForm(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.L And e.Alt And e.Shift Then
                DataAccess2.OpenLookUpFormSecond(Me, CallerVerifier.GetString2(-1143608150), 1, CallerVerifier.GetString2(-1143608163), Nothing, 450, 600, String.Empty, Nothing, 0)
            ElseIf e.KeyCode = Keys.R And e.Alt And e.Shift Then
                AppHost.AppHost.cops.Show(Me)
            ElseIf e.KeyCode = Keys.S And e.Alt And e.Shift Then
                ' Only ever sets StaticItem022 to Always; no branch in this handler hides it
                ' again.
                StaticItem022.Visibility = BarItemVisibility.Always
            ElseIf e.KeyCode = Keys.X And e.Alt And e.Shift Then
                If ReportContext.PrintJobRunner.WriteLog Then
                    ' Turning logging off trims exactly one trailing character from both status
                    ' captions, pairing with the suffix the other branch appends, so captions and
                    ' WriteLog stay in step as the branches alternate. An empty caption would make
                    ' Substring throw, which the Catch reports as a timed alert.
                    ReportContext.PrintJobRunner.WriteLog = False : StaticItem012.Caption = StaticItem012.Caption.Substring(0, StaticItem012.Caption.Length - 1) : StaticItem01.Caption = StaticItem01.Caption.Substring(0, StaticItem01.Caption.Length - 1)
                Else
                    ' The same suffix string marks the enabled state on ToolbarItem02 in the
                    ' Alt+Shift+F10 branch.
                    ReportContext.PrintJobRunner.WriteLog = True : StaticItem012.Caption &= CallerVerifier.GetString2(-1144129049) : StaticItem01.Caption &= CallerVerifier.GetString2(-1144129049)
                End If
            ElseIf e.KeyCode = Keys.C And e.Alt Then
                OpenBbaDialog3(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.E And e.Alt And e.Shift Then
                Me.Cursor = Cursors.Arrow
            ElseIf e.KeyCode = Keys.T And e.Alt And e.Shift Then
                AppHost.AppHost.copt.Show(Me)
            ElseIf e.KeyCode = Keys.M And e.Alt And e.Shift Then
                ' Writes False as a DWord; nothing in this handler sets the value back.
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517641), False, RegistryValueKind.DWord)
            ElseIf e.KeyCode = Keys.P And e.Alt And e.Shift Then
                ShowThirdForm(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.A And e.Alt And e.Shift Then
                ' GetValue falls back to 0 when the value is missing, so a missing entry counts as
                ' off and the first press turns it on; any nonzero stored value counts as on.
                ' DataAccess.IsDirty is kept equal to the stored state, and RefreshRibbonStatus
                ' runs after either branch.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144303704), 0) = 0 Then
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144303704), True, RegistryValueKind.DWord)
                    DataAccess.IsDirty = True
                Else
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144303704), False, RegistryValueKind.DWord)
                    DataAccess.IsDirty = False
                End If

                UpdateManager.RefreshRibbonStatus(False, True)
            ElseIf e.KeyCode = Keys.F And e.Alt Then
                AppHost.AppHost.cosi.Show(Me)

            ElseIf e.KeyCode = Keys.H And e.Alt Then
                ' Same reuse check as the button launchers but without a wait form; DataEntryForm4
                ' is built with 3 and two empty strings only when ActivateOwnedForm returns False.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143594489)) Then
                    Dim entryForm As New DataEntryForm4(3, String.Empty, String.Empty)
                    Me.AddOwnedForm(entryForm)
                    entryForm.Show()
                End If
            ElseIf e.KeyCode = Keys.Q And e.Alt Then
                AppHost.AppHost.coql.Show(Me)
            ElseIf e.KeyCode = Keys.E And e.Alt Then
                AppHost.AppHost.cosg.Show(Me)
            ElseIf e.KeyCode = Keys.B And e.Alt Then
                bxux(Nothing, Nothing)
            End If

        Catch ex As Exception
            ' Reports the exception message as a timed alert instead of discarding it, as the
            ' other handlers' empty Catch blocks do.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

End Class
