' Runs one of three fixed, ordered lists of steps through a ComApplication and shows progress on a
' DevExpress progress bar. All three functions follow the same path. They write a registry flag,
' set the app's title around target, open it, and stop early if app.Count is zero. Otherwise they
' build the step list and pass each step to app.Open while advancing the bar. Success returns a
' fixed non-empty string that differs per function, and failure returns String.Empty. The Finally
' block pairs every first WriteRegistryFlag call with a closing call, and also closes the app, on
' every exit path.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Reflection
Imports Microsoft.Win32

Partial Module DatabaseScripts

    ''' <summary>
    ''' Runs 42 steps in list order; returns a non-empty marker on success and String.Empty when the
    ''' app reports no items or any step throws, so callers can test the result for emptiness to
    ''' tell the two apart. showMessages only controls the message boxes.
    ''' </summary>
    Public Function RunStandardUpdate(target As String, showMessages As Boolean, progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        ' Created before the Try so the Catch can call Save and the Finally can call Close on the
        ' same instance, whichever line fails.
        Dim app As New ComApplication
        Try
            ' The arguments (4000000, 9500, False) are undone by WriteRegistryFlag(15000, 0,
            ' False) in the Finally, which also runs after the early Return below.
            AppHelper.WriteRegistryFlag(4000000, 9500, False)
            ' The title is a fixed prefix, then target, then a fixed suffix; the same prefix and
            ' suffix are used by the other two functions.
            app.Title = CallerVerifier.GetString2(-1144472218) & target & CallerVerifier.GetString2(-1144472266)
            app.Position = 5
            ' The initial open uses empty strings and -1. Its outcome is judged only through
            ' app.Count on the next line, not by an exception.
            app.Open(String.Empty, String.Empty, String.Empty, -1)
            ' A count of zero ends the run before any step or progress-bar change, so the bar
            ' keeps whatever state the caller left it in.
            If app.Count = 0 Then
                ' The lookup text and target are joined before translation, so Translate receives
                ' the combined string.
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & target), TranslationModule.Translate("Attenzione !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If
            ' Steps run strictly in the order they are added here, so inserting or moving an entry
            ' changes the execution order against the app.
            Dim steps As New List(Of String)
            steps.Add(CallerVerifier.GetString2(-1144432888))
            steps.Add(CallerVerifier.GetString2(-1144432437))
            steps.Add(CallerVerifier.GetString2(-1144432467))
            steps.Add(CallerVerifier.GetString2(-1144432567))
            steps.Add(CallerVerifier.GetString2(-1144432615))
            steps.Add(CallerVerifier.GetString2(-1144432262))
            steps.Add(CallerVerifier.GetString2(-1144431911))
            steps.Add(CallerVerifier.GetString2(-1144432107))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144202415), CallerVerifier.GetString2(-1144431519), CallerVerifier.GetString2(-1144431540), CallerVerifier.GetString2(-1144201412), True, False, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144210360), CallerVerifier.GetString2(-1144431528), CallerVerifier.GetString2(-1144013860), CallerVerifier.GetString2(-1144201412), True, False, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144215063), CallerVerifier.GetString2(-1144431559), CallerVerifier.GetString2(-1144217255), CallerVerifier.GetString2(-1144202982), True, False, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144213312), CallerVerifier.GetString2(-1144431591), CallerVerifier.GetString2(-1144216742), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144431107), CallerVerifier.GetString2(-1144216835), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144431137), CallerVerifier.GetString2(-1144227774), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144431171), CallerVerifier.GetString2(-1144216999), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144212234), CallerVerifier.GetString2(-1144431211), CallerVerifier.GetString2(-1144217004), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144213632), CallerVerifier.GetString2(-1144431288), CallerVerifier.GetString2(-1144216597), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CallerVerifier.GetString2(-1144431313))
            ' From here the second flag passed to BuildLogEntry is True, unlike the entries above.
            ' Each call still contributes exactly one step to the list.
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144212402), CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144430644), CallerVerifier.GetString2(-1144211546), CallerVerifier.GetString2(-1144202982), True, True, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144212402), CallerVerifier.GetString2(-1144246381), CallerVerifier.GetString2(-1144430675), CallerVerifier.GetString2(-1144212466), CallerVerifier.GetString2(-1144101327), True, True, False)))
            steps.Add(CallerVerifier.GetString2(-1144430718))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144446748), CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144446732), CallerVerifier.GetString2(-1144211546), CallerVerifier.GetString2(-1144202982), True, True, False)))
            steps.Add(CallerVerifier.GetString2(-1144446764))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144446894), CallerVerifier.GetString2(-1144431460), CallerVerifier.GetString2(-1144446919), CallerVerifier.GetString2(-1144211546), CallerVerifier.GetString2(-1144202982), True, True, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144446894), CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144446960), CallerVerifier.GetString2(-1144446526), CallerVerifier.GetString2(-1144101327), True, True, False)))
            steps.Add(CallerVerifier.GetString2(-1144446500))
            steps.Add(CallerVerifier.GetString2(-1144446649))
            steps.Add(CallerVerifier.GetString2(-1144446358))
            steps.Add(CallerVerifier.GetString2(-1144446073))
            steps.Add(CallerVerifier.GetString2(-1144445824))
            steps.Add(CallerVerifier.GetString2(-1144445517))
            steps.Add(CallerVerifier.GetString2(-1144445230))
            steps.Add(CallerVerifier.GetString2(-1144444979))
            steps.Add(CallerVerifier.GetString2(-1144444730))
            steps.Add(CallerVerifier.GetString2(-1144444505))
            steps.Add(CallerVerifier.GetString2(-1144444220))
            steps.Add(CallerVerifier.GetString2(-1144443915))
            steps.Add(CallerVerifier.GetString2(-1144444140))
            steps.Add(CallerVerifier.GetString2(-1144443895))
            steps.Add(CallerVerifier.GetString2(-1144443598))
            steps.Add(CallerVerifier.GetString2(-1144443359))
            steps.Add(CallerVerifier.GetString2(-1144443098))
            ' With Step 1, Minimum 0 and Maximum equal to steps.Count, one PerformStep per step
            ' fills the bar exactly. Here 42 steps give about 2.4% per step.
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = steps.Count
            progressBar.Properties.Minimum = 0
            ' The bar is reset to 0 here because a previous run may have left it at its maximum.
            progressBar.EditValue = 0
            ' Refresh is called once before the loop and once after it, not per step.
            app.Refresh()
            For i As Integer = 0 To steps.Count - 1
                ' Missing.Value fills the omitted optional second argument of the call, and 128 is
                ' passed unchanged for every step. An exception here abandons the remaining steps
                ' and jumps to the Catch, and steps that already ran are not undone.
                app.Open(steps(i), Missing.Value, 128)
                ' DoEvents lets the window repaint and handle input between steps. This also means
                ' user actions can re-enter the form while the loop is still running.
                Application.DoEvents()
                progressBar.PerformStep()
                ' Update repaints the bar at once instead of waiting for the next paint message.
                progressBar.Update()
            Next
            app.Refresh()
            If showMessages Then
                ' False tells CloseForm not to throw when no splash form is open. That matters
                ' because the Catch calls it even when showMessages is False.
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Connessione a servizio on-line riuscita !"), TranslationModule.Translate("Attenzione !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' The marker returned here differs from the one RunUpdateWithRegistry and
            ' RunLightUpdate return, so a caller can tell which function succeeded.
            Return CallerVerifier.GetString2(-1144471913)
        Catch ex As Exception
            ' Save runs before the splash is closed. If Save itself throws, the exception leaves
            ' this function, but the Finally still closes the app.
            app.Save()
            SplashScreenManager.CloseForm(False)
            ' The raw exception text is shown untranslated. Unlike the other two functions, it
            ' does not say which step failed.
            If showMessages Then XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Attenzione !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        Finally
            ' This runs after either Return, so the app is always closed and the registry flag
            ' written at the start is always followed by this second write.
            app.Close()
            AppHelper.WriteRegistryFlag(15000, 0, False)
        End Try
    End Function

    ''' <summary>
    ''' Same flow as RunStandardUpdate, but with an 88-step list. After all steps succeed it writes
    ''' six values under DataAccess.SettingsKey, and on failure it names the step that was running.
    ''' </summary>
    Public Function RunUpdateWithRegistry(target As String, showMessages As Boolean, progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim app As New ComApplication
        ' Declared outside the Try so the Catch can report it. It stays empty if the failure
        ' happens before the loop, for example in app.Open or BuildLogEntry.
        Dim currentStep As String = String.Empty
        Try
            AppHelper.WriteRegistryFlag(4000000, 9500, False)
            app.Title = CallerVerifier.GetString2(-1144472218) & target & CallerVerifier.GetString2(-1144472266)
            app.Position = 5
            app.Open(String.Empty, String.Empty, String.Empty, -1)
            If app.Count = 0 Then
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & target), TranslationModule.Translate("Attenzione !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If
            Dim steps As New List(Of String)
            steps.Add(CallerVerifier.GetString2(-1144442626))
            steps.Add(CallerVerifier.GetString2(-1144442696))
            steps.Add(CallerVerifier.GetString2(-1144442760))
            steps.Add(CallerVerifier.GetString2(-1144442841))
            steps.Add(CallerVerifier.GetString2(-1144442417))
            steps.Add(CallerVerifier.GetString2(-1144442471))
            steps.Add(CallerVerifier.GetString2(-1144442612))
            steps.Add(CallerVerifier.GetString2(-1144442158))
            steps.Add(CallerVerifier.GetString2(-1144442312))
            steps.Add(CallerVerifier.GetString2(-1144442351))
            steps.Add(CallerVerifier.GetString2(-1144441959))
            steps.Add(CallerVerifier.GetString2(-1144442079))
            steps.Add(CallerVerifier.GetString2(-1144441611))
            steps.Add(CallerVerifier.GetString2(-1144441687))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144441745), CallerVerifier.GetString2(-1144441737), CallerVerifier.GetString2(-1144228118), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CallerVerifier.GetString2(-1144441772))
            steps.Add(CallerVerifier.GetString2(-1144441362))
            steps.Add(CallerVerifier.GetString2(-1144441402))
            steps.Add(CallerVerifier.GetString2(-1144441094))
            steps.Add(CallerVerifier.GetString2(-1144441266))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144441745), CallerVerifier.GetString2(-1144441338), CallerVerifier.GetString2(-1144228118), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CallerVerifier.GetString2(-1144440847))
            steps.Add(CallerVerifier.GetString2(-1144440952))
            steps.Add(CallerVerifier.GetString2(-1144440987))
            steps.Add(CallerVerifier.GetString2(-1144440595))
            steps.Add(CallerVerifier.GetString2(-1144440665))
            steps.Add(CallerVerifier.GetString2(-1144440832))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144440362), CallerVerifier.GetString2(-1144440391), CallerVerifier.GetString2(-1144440438), CallerVerifier.GetString2(-1144440471), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144440362), CallerVerifier.GetString2(-1144341465), CallerVerifier.GetString2(-1144440455), CallerVerifier.GetString2(-1144149713), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CallerVerifier.GetString2(-1144440486))
            steps.Add(CallerVerifier.GetString2(-1144440093))
            steps.Add(CallerVerifier.GetString2(-1144440150))
            steps.Add(CallerVerifier.GetString2(-1144440195))
            steps.Add(CallerVerifier.GetString2(-1144440282))
            steps.Add(CallerVerifier.GetString2(-1144439918))
            steps.Add(CallerVerifier.GetString2(-1144440026))
            steps.Add(CallerVerifier.GetString2(-1144439630))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144340747), CallerVerifier.GetString2(-1144221636), CallerVerifier.GetString2(-1144439684), CallerVerifier.GetString2(-1144218976), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CallerVerifier.GetString2(-1144439776))
            steps.Add(CallerVerifier.GetString2(-1144439361))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144439452), CallerVerifier.GetString2(-1144221636), CallerVerifier.GetString2(-1144439483), CallerVerifier.GetString2(-1144218976), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CallerVerifier.GetString2(-1144439500))
            steps.Add(CallerVerifier.GetString2(-1144439119))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144221453), CallerVerifier.GetString2(-1144221636), CallerVerifier.GetString2(-1144439231), CallerVerifier.GetString2(-1144218976), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CallerVerifier.GetString2(-1144439260))
            steps.Add(CallerVerifier.GetString2(-1144438827))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144221120), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144438931), CallerVerifier.GetString2(-1144223682), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CallerVerifier.GetString2(-1144438967))
            steps.Add(CallerVerifier.GetString2(-1144439023))
            steps.Add(CallerVerifier.GetString2(-1144454999))
            steps.Add(CallerVerifier.GetString2(-1144454814))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144221822), CallerVerifier.GetString2(-1144454867), CallerVerifier.GetString2(-1144246894), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144221453), CallerVerifier.GetString2(-1144454858), CallerVerifier.GetString2(-1144223261), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144221636), CallerVerifier.GetString2(-1144454893), CallerVerifier.GetString2(-1144223736), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144454402), CallerVerifier.GetString2(-1144223682), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144221120), CallerVerifier.GetString2(-1144454457), CallerVerifier.GetString2(-1144223698), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144454481), CallerVerifier.GetString2(-1144216835), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144454479), CallerVerifier.GetString2(-1144227774), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CallerVerifier.GetString2(-1144454497))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144454567), CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144454618), CallerVerifier.GetString2(-1144454629), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CallerVerifier.GetString2(-1144454640))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144454179), CallerVerifier.GetString2(-1144223881), CallerVerifier.GetString2(-1144454235), CallerVerifier.GetString2(-1144454629), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CallerVerifier.GetString2(-1144454267))
            steps.Add(CallerVerifier.GetString2(-1144453909))
            steps.Add(CallerVerifier.GetString2(-1144453980))
            steps.Add(CallerVerifier.GetString2(-1144453739))
            steps.Add(CallerVerifier.GetString2(-1144453833))
            steps.Add(CallerVerifier.GetString2(-1144453423))
            steps.Add(CallerVerifier.GetString2(-1144453538))
            steps.Add(CallerVerifier.GetString2(-1144453245))
            steps.Add(CallerVerifier.GetString2(-1144453293))
            steps.Add(CallerVerifier.GetString2(-1144453072))
            steps.Add(CallerVerifier.GetString2(-1144452659))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144452717), CallerVerifier.GetString2(-1144452742), CallerVerifier.GetString2(-1144452790), CallerVerifier.GetString2(-1144452820), CallerVerifier.GetString2(-1144101327), True, True, False)))
            steps.Add(CallerVerifier.GetString2(-1144452803))
            steps.Add(CallerVerifier.GetString2(-1144452468))
            steps.Add(CallerVerifier.GetString2(-1144452542))
            steps.Add(CallerVerifier.GetString2(-1144452266))
            steps.Add(CallerVerifier.GetString2(-1144451866))
            steps.Add(CallerVerifier.GetString2(-1144451932))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144451974), CallerVerifier.GetString2(-1144452023), CallerVerifier.GetString2(-1144452027), CallerVerifier.GetString2(-1144452061), CallerVerifier.GetString2(-1144101327), True, True, False)))
            steps.Add(CallerVerifier.GetString2(-1144452035))
            steps.Add(CallerVerifier.GetString2(-1144451647))
            steps.Add(CallerVerifier.GetString2(-1144451707))
            steps.Add(CallerVerifier.GetString2(-1144451374))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144451479), CallerVerifier.GetString2(-1144266856), CallerVerifier.GetString2(-1144451483), CallerVerifier.GetString2(-1144451512), CallerVerifier.GetString2(-1144101327), True, True, False)))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144451479), CallerVerifier.GetString2(-1144451493), CallerVerifier.GetString2(-1144451497), CallerVerifier.GetString2(-1144451526), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CallerVerifier.GetString2(-1144451531))
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            ' 88 steps give about 1.1% of the bar per step.
            progressBar.Properties.Maximum = steps.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0
            app.Refresh()
            For i As Integer = 0 To steps.Count - 1
                ' Assigned before Open, so if Open throws the Catch shows the exact step that
                ' failed rather than the last one that succeeded.
                currentStep = steps(i)
                app.Open(steps(i), Missing.Value, 128)
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next
            app.Refresh()
            ' The settings are written only after every step has run. Failures here are swallowed,
            ' so the success marker is still returned if a write fails. Any writes after the
            ' failing one are skipped.
            Try
                ' With DWord kind the Boolean is stored as a number, so False becomes 0 and True
                ' becomes 1.
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517154), False, RegistryValueKind.DWord)
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517136), CallerVerifier.GetString2(-1144099316), RegistryValueKind.String)
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517212), True, RegistryValueKind.DWord)
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144451123), DataAccess2.GetIntByLookup(CallerVerifier.GetString2(-1144451123)), RegistryValueKind.String)
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517245), True, RegistryValueKind.DWord)
                DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144517227), False, RegistryValueKind.DWord)
            Catch ex As Exception
            End Try
            If showMessages Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Connessione a servizio on-line riuscita !"), TranslationModule.Translate("Attenzione !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' This success marker is distinct from those of the other two functions.
            Return CallerVerifier.GetString2(-1144471955)
        Catch ex As Exception
            app.Save()
            SplashScreenManager.CloseForm(False)
            ' The failing step's text goes on the first line, followed by the exception message
            ' after a line break.
            If showMessages Then XtraMessageBox.Show(currentStep & vbCrLf & ex.Message.ToString, TranslationModule.Translate("Attenzione !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        Finally
            ' This always closes the app and writes the closing registry flag, including after the
            ' early Return when app.Count is zero.
            app.Close()
            AppHelper.WriteRegistryFlag(15000, 0, False)
        End Try
    End Function

    ''' <summary>
    ''' Same flow and error reporting as RunUpdateWithRegistry, but with a 14-step list and no
    ''' settings writes after the loop.
    ''' </summary>
    Public Function RunLightUpdate(target As String, showMessages As Boolean, progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim app As New ComApplication
        Dim currentStep As String = String.Empty
        Try
            AppHelper.WriteRegistryFlag(4000000, 9500, False)
            app.Title = CallerVerifier.GetString2(-1144472218) & target & CallerVerifier.GetString2(-1144472266)
            app.Position = 5
            app.Open(String.Empty, String.Empty, String.Empty, -1)
            If app.Count = 0 Then
                If showMessages Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & target), TranslationModule.Translate("Attenzione !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If
            Dim steps As New List(Of String)
            steps.Add(CallerVerifier.GetString2(-1144451115))
            steps.Add(CallerVerifier.GetString2(-1144451203))
            steps.Add(CallerVerifier.GetString2(-1144451286))
            steps.Add(CallerVerifier.GetString2(-1144451050))
            steps.Add(CallerVerifier.GetString2(-1144450485))
            steps.Add(CallerVerifier.GetString2(-1144450524))
            steps.Add(CallerVerifier.GetString2(-1144450209))
            steps.Add(CallerVerifier.GetString2(-1144449941))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144450016), CallerVerifier.GetString2(-1144266856), CallerVerifier.GetString2(-1144449997), CallerVerifier.GetString2(-1144451512), CallerVerifier.GetString2(-1144101327), True, True, False)))
            steps.Add(CallerVerifier.GetString2(-1144450043))
            steps.Add(CallerVerifier.GetString2(-1144449573))
            steps.Add(CallerVerifier.GetString2(-1144449616))
            steps.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144440362), CallerVerifier.GetString2(-1144256192), CallerVerifier.GetString2(-1144449676), CallerVerifier.GetString2(-1144232469), CallerVerifier.GetString2(-1144101327), True, False, False)))
            steps.Add(CallerVerifier.GetString2(-1144449747))
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            ' 14 steps give about 7.1% of the bar per step, so the bar moves in visibly larger
            ' jumps than in the other two functions.
            progressBar.Properties.Maximum = steps.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0
            app.Refresh()
            For i As Integer = 0 To steps.Count - 1
                ' Set before the call so the error box can name the step that threw.
                currentStep = steps(i)
                app.Open(steps(i), Missing.Value, 128)
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next
            app.Refresh()
            If showMessages Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Connessione a servizio on-line riuscita !"), TranslationModule.Translate("Attenzione !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' This marker is distinct from those of the other two functions, so callers can tell
            ' which update ran.
            Return CallerVerifier.GetString2(-1144471941)
        Catch ex As Exception
            app.Save()
            SplashScreenManager.CloseForm(False)
            ' As in RunUpdateWithRegistry, currentStep is empty when the exception comes from
            ' before the loop, so the box then starts with a blank line.
            If showMessages Then XtraMessageBox.Show(currentStep & vbCrLf & ex.Message.ToString, TranslationModule.Translate("Attenzione !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        Finally
            ' The app is closed and the registry flag written on every path, whether the function
            ' succeeded, returned early or failed.
            app.Close()
            AppHelper.WriteRegistryFlag(15000, 0, False)
        End Try
    End Function

End Module
