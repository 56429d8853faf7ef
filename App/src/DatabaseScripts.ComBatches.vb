' Runs four fixed batches of script text, one per public function, through a ComApplication
' instance while a caller-supplied DevExpress progress bar advances one step per script. Each
' function follows the same order: write a registry flag, set the instance title and position,
' probe it with an empty Open and stop when Count is zero, build an ordered list of strings,
' reset, execute every entry in order, reset again and report. RunMainBatch alone adds a second
' pass whose four statements embed two integers read through DataAccess2 for scriptName. Each
' function returns its own GetString2 value on completion and String.Empty otherwise, and its
' Finally block always closes the instance and writes the closing registry flag.
Partial Module DatabaseScripts


    ''' <summary>
    ''' Returns GetString2(-1144472023) only after both passes finish. A zero Count after the probe
    ''' Open, or any exception while building or running either pass, returns String.Empty instead.
    ''' showMessage decides whether message boxes appear and, on success, whether the splash form is
    ''' closed here. progressBar must not be Nothing, because its Properties are set before the
    ''' first script runs.
    ''' </summary>
    Public Function RunMainBatch(ByVal scriptName As String, ByVal showMessage As Boolean, ByVal progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        ' One instance serves the probe Open, every script Open and the final Close, so the
        ' Finally block can close it whether the function returns early, finishes or fails.
        Dim e As New ComApplication
        ' Holds the text of the entry being run so the Catch block can show which one failed. It
        ' keeps its last assigned value: a failure during the DataAccess2 queries reports the
        ' final entry of the first pass, and a failure before either loop reports an empty string.
        Dim ex As String = String.Empty
        Try
            ' Paired with the WriteRegistryFlag(15000, 0, False) call in Finally; both run on
            ' every path that enters Try, including the early Exit Function.
            AppHelper.WriteRegistryFlag(4000000, 9500, False)
            ' The title is scriptName placed between two fixed strings, so the same scriptName
            ' appears both here and in the no-match message below.
            e.Title = CallerVerifier.GetString2(-1144472218) & scriptName & CallerVerifier.GetString2(-1144472266)
            e.Position = 5
            ' This four-argument Open with empty strings and -1 differs from the three-argument
            ' Open used for each script; its outcome is read only through Count on the next line.
            e.Open(String.Empty, String.Empty, String.Empty, -1)
            ' Zero means there is nothing to run against, so the batch stops before any script is
            ' built or executed. Exit Function inside Try still passes through Finally, so Close
            ' and the closing registry write happen on this path too.
            If e.Count = 0 Then
                If showMessage Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & scriptName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                RunMainBatch = String.Empty
                Exit Function
            End If
            ' Entries execute strictly in list order, index 0 first, so the position where a new
            ' entry is inserted decides when it runs relative to its neighbours.
            Dim scriptArray As New List(Of String)
            scriptArray.Add(CallerVerifier.GetString2(-1144393241))
            scriptArray.Add(CallerVerifier.GetString2(-1144393308))
            scriptArray.Add(CallerVerifier.GetString2(-1144393347))
            scriptArray.Add(CallerVerifier.GetString2(-1144392996))
            ' BuildLogEntry results are stored through CStr, so whatever it returns must convert
            ' to String; the three trailing Boolean arguments vary between calls (False, False,
            ' False here; True, False, False further down) and are passed straight through.
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144393116), CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144393152), CallerVerifier.GetString2(-1144216835), CallerVerifier.GetString2(-1144101327), False, False, False)))
            scriptArray.Add(CallerVerifier.GetString2(-1144393159))
            scriptArray.Add(CallerVerifier.GetString2(-1144392790))
            scriptArray.Add(CallerVerifier.GetString2(-1144392845))
            ' FillScriptList and the AddScriptGroup helpers receive this same List instance, so
            ' any entries they add land at this point in the sequence, between the surrounding Add
            ' calls, and are included in the Count used for the progress bar Maximum.
            FillScriptList(scriptArray)
            scriptArray.Add(CallerVerifier.GetString2(-1144392956))
            scriptArray.Add(CallerVerifier.GetString2(-1144392524))
            scriptArray.Add(CallerVerifier.GetString2(-1144392621))
            AddScriptGroup1(scriptArray)
            scriptArray.Add(CallerVerifier.GetString2(-1144392198))
            scriptArray.Add(CallerVerifier.GetString2(-1144392329))
            AddScriptGroup2(scriptArray)
            scriptArray.Add(CallerVerifier.GetString2(-1144392424))
            scriptArray.Add(CallerVerifier.GetString2(-1144392063))
            AddScriptGroup3(scriptArray)
            scriptArray.Add(CallerVerifier.GetString2(-1144392102))
            scriptArray.Add(CallerVerifier.GetString2(-1144391727))
            AddScriptGroup4(scriptArray)
            scriptArray.Add(CallerVerifier.GetString2(-1144391814))
            scriptArray.Add(CallerVerifier.GetString2(-1144391913))
            AddScriptGroup5(scriptArray)
            scriptArray.Add(CallerVerifier.GetString2(-1144391520))
            scriptArray.Add(CallerVerifier.GetString2(-1144391598))
            AddScriptGroup6(scriptArray)
            scriptArray.Add(CallerVerifier.GetString2(-1144391193))
            scriptArray.Add(CallerVerifier.GetString2(-1144391280))
            AddScriptGroup7(scriptArray)
            scriptArray.Add(CallerVerifier.GetString2(-1144391365))
            scriptArray.Add(CallerVerifier.GetString2(-1144390956))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144391088), CallerVerifier.GetString2(-1144391120), CallerVerifier.GetString2(-1144391141), CallerVerifier.GetString2(-1144287029), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144391088), CallerVerifier.GetString2(-1144390711), CallerVerifier.GetString2(-1144390691), CallerVerifier.GetString2(-1144390772), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CallerVerifier.GetString2(-1144390765))
            scriptArray.Add(CallerVerifier.GetString2(-1144390819))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144246381), CallerVerifier.GetString2(-1144390896), CallerVerifier.GetString2(-1144390425), CallerVerifier.GetString2(-1144390438), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CallerVerifier.GetString2(-1144390482))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144390193), CallerVerifier.GetString2(-1144390225), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144214960), CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144390267), CallerVerifier.GetString2(-1144390300), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CallerVerifier.GetString2(-1144390321))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144390015), CallerVerifier.GetString2(-1144390225), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144390043), CallerVerifier.GetString2(-1144390300), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144242247), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144390056), CallerVerifier.GetString2(-1144390087), CallerVerifier.GetString2(-1144101327), False, False, False)))
            scriptArray.Add(CallerVerifier.GetString2(-1144390134))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144389747), CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144389737), CallerVerifier.GetString2(-1144390225), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144389747), CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144389809), CallerVerifier.GetString2(-1144390300), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CallerVerifier.GetString2(-1144389850))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144405830), CallerVerifier.GetString2(-1144325673), CallerVerifier.GetString2(-1144405875), CallerVerifier.GetString2(-1144390225), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144405830), CallerVerifier.GetString2(-1144390221), CallerVerifier.GetString2(-1144405914), CallerVerifier.GetString2(-1144390300), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CallerVerifier.GetString2(-1144405922))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144391120), CallerVerifier.GetString2(-1144405574), CallerVerifier.GetString2(-1144405611), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144405635), CallerVerifier.GetString2(-1144405696), CallerVerifier.GetString2(-1144405709), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CallerVerifier.GetString2(-1144405759))
            scriptArray.Add(CallerVerifier.GetString2(-1144405259))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144281412), CallerVerifier.GetString2(-1144391120), CallerVerifier.GetString2(-1144405421), CallerVerifier.GetString2(-1144405611), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144281412), CallerVerifier.GetString2(-1144405635), CallerVerifier.GetString2(-1144405496), CallerVerifier.GetString2(-1144405709), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CallerVerifier.GetString2(-1144405019))
            scriptArray.Add(CallerVerifier.GetString2(-1144405077))
            scriptArray.Add(CallerVerifier.GetString2(-1144405127))
            scriptArray.Add(CallerVerifier.GetString2(-1144404767))
            scriptArray.Add(CallerVerifier.GetString2(-1144404855))
            scriptArray.Add(CallerVerifier.GetString2(-1144404909))
            scriptArray.Add(CallerVerifier.GetString2(-1144404503))
            scriptArray.Add(CallerVerifier.GetString2(-1144404273))
            ' Last entry of the first pass; Maximum is read from Count after this line, so every
            ' entry above, including those a helper added, is counted.
            scriptArray.Add(CallerVerifier.GetString2(-1144404462))

            ' Step 1 with Minimum 0 and Maximum equal to the entry count makes each PerformStep
            ' stand for one script: with 80 entries, after 20 scripts the bar sits at 20 of 80,
            ' shown as 25 percent because PercentView is on.
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = scriptArray.Count
            progressBar.Properties.Minimum = 0
            ' Setting EditValue to 0 starts the bar empty even when the same control was advanced
            ' by an earlier batch.
            progressBar.EditValue = 0

            ' Called before the first script and again after each pass, so every pass runs between
            ' a pair of ResetScripts calls.
            e.ResetScripts()

            Dim k As Integer
            ' Each entry goes through the three-argument Open with Reflection.Missing.Value for
            ' the middle argument and 128 as the last; the first exception leaves the loop for
            ' Catch, so later entries do not run.
            For k = 0 To scriptArray.Count - 1
                ' Assigned before Open so that, if Open throws, ex holds the exact entry that
                ' failed.
                ex = scriptArray.Item(k)
                e.Open(scriptArray.Item(k), Reflection.Missing.Value, 128)
                ' Pending window messages are processed after each script, so the progress bar
                ' repaints and user input is handled while the batch runs on the UI thread.
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next

            e.ResetScripts()

            ' Both integers are queried for scriptName only after the first pass has run, and
            ' their values are spliced into the second-pass text below.
            Dim company_pkey As Integer = DataAccess2.ExecuteIntQuery(CallerVerifier.GetString2(-1144404014), scriptName, String.Empty)
            Dim company_code As Integer = DataAccess2.ExecuteIntQuery(CallerVerifier.GetString2(-1144404080), scriptName, String.Empty)

            ' The list is reused for the second pass. Clear drops the first-pass entries, but
            ' Maximum is not recalculated, so these four steps come after the bar has already
            ' reached the count set earlier.
            scriptArray.Clear()
            ' Integer operands of & become their decimal text, so with company_pkey 12 and
            ' company_code 3 each entry is its own fixed prefix, then 12, then the shared
            ' GetString2(-1144404217) text, then 3. The four entries differ only in that prefix.
            scriptArray.Add(CallerVerifier.GetString2(-1144404140) & company_pkey & CallerVerifier.GetString2(-1144404217) & company_code & "")
            scriptArray.Add(CallerVerifier.GetString2(-1144403741) & company_pkey & CallerVerifier.GetString2(-1144404217) & company_code & "")
            scriptArray.Add(CallerVerifier.GetString2(-1144403758) & company_pkey & CallerVerifier.GetString2(-1144404217) & company_code & "")
            scriptArray.Add(CallerVerifier.GetString2(-1144403835) & company_pkey & CallerVerifier.GetString2(-1144404217) & company_code & "")
            e.ResetScripts()

            Dim i As Integer
            ' Same per-entry steps as the first loop, including updating ex before each Open, so a
            ' failure here is reported with the second-pass text.
            For i = 0 To scriptArray.Count - 1
                ex = scriptArray.Item(i)
                e.Open(scriptArray.Item(i), Reflection.Missing.Value, 128)
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next

            e.ResetScripts()
            ' On success the splash form is closed only when showMessage is True; with False the
            ' caller keeps control of any splash form still showing.
            If showMessage Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' Each of the four functions returns its own GetString2 value on success, while every
            ' failure path returns String.Empty, so String.Empty is the failure signal common to
            ' all of them.
            RunMainBatch = CallerVerifier.GetString2(-1144472023)
        Catch ex2 As Exception
            ' Save runs on the instance before Finally closes it, so a failed batch saves and then
            ' closes.
            e.Save()
            ' Closed here whatever showMessage is, unlike the success path, so a failure always
            ' removes the splash form.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If showMessage Then
                ' The body is ex, a fixed separator and the exception message, shown without
                ' TranslationModule.Translate so the failing script text appears verbatim; only
                ' the caption is translated.
                DevExpress.XtraEditors.XtraMessageBox.Show(ex & CallerVerifier.GetString2(-1144108132) & ex2.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            RunMainBatch = String.Empty
        Finally
            ' Runs after success, after the early Exit Function and after Catch alike, so the
            ' instance created at the top is closed on every exit path.
            e.Close()
            ' The closing arguments (15000, 0, False) are the same in all four functions, whatever
            ' the opening call wrote.
            AppHelper.WriteRegistryFlag(15000, 0, False)
        End Try
    End Function

    ''' <summary>
    ''' Same shape as RunMainBatch with one pass only: returns GetString2(-1144103624) when every
    ''' entry has run, and String.Empty when the probe Count is zero or any step throws.
    ''' </summary>
    Public Function RunAuxBatch(ByVal scriptName As String, ByVal showMessage As Boolean, ByVal progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim e As New ComApplication
        Dim ex As String = String.Empty
        Try
            AppHelper.WriteRegistryFlag(4000000, 9500, False)
            e.Title = CallerVerifier.GetString2(-1144472218) & scriptName & CallerVerifier.GetString2(-1144472266)
            e.Position = 5
            ' Same probe as in RunMainBatch; its result matters only through the Count check that
            ' follows.
            e.Open(String.Empty, String.Empty, String.Empty, -1)
            If e.Count = 0 Then
                If showMessage Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & scriptName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                RunAuxBatch = String.Empty
                Exit Function
            End If
            Dim scriptArray As New List(Of String)
            scriptArray.Add(CallerVerifier.GetString2(-1144403895))
            scriptArray.Add(CallerVerifier.GetString2(-1144403545))
            ' These BuildLogEntry calls pass True, True, False, while others in this file pass
            ' True or False followed by False, False; the result is converted with CStr like every
            ' other entry.
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144403654), CallerVerifier.GetString2(-1144441745), CallerVerifier.GetString2(-1144403686), CallerVerifier.GetString2(-1144403251), CallerVerifier.GetString2(-1144101327), True, True, False)))
            scriptArray.Add(CallerVerifier.GetString2(-1144403286))
            scriptArray.Add(CallerVerifier.GetString2(-1144403359))
            scriptArray.Add(CallerVerifier.GetString2(-1144403369))
            scriptArray.Add(CallerVerifier.GetString2(-1144403057))
            scriptArray.Add(CallerVerifier.GetString2(-1144403079))
            scriptArray.Add(CallerVerifier.GetString2(-1144403145))
            scriptArray.Add(CallerVerifier.GetString2(-1144402698))
            scriptArray.Add(CallerVerifier.GetString2(-1144402804))
            scriptArray.Add(CallerVerifier.GetString2(-1144402880))
            scriptArray.Add(CallerVerifier.GetString2(-1144402464))
            scriptArray.Add(CallerVerifier.GetString2(-1144402515))
            scriptArray.Add(CallerVerifier.GetString2(-1144402607))
            scriptArray.Add(CallerVerifier.GetString2(-1144402669))
            scriptArray.Add(CallerVerifier.GetString2(-1144402216))
            scriptArray.Add(CallerVerifier.GetString2(-1144402304))
            scriptArray.Add(CallerVerifier.GetString2(-1144402356))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144401973), CallerVerifier.GetString2(-1144397312), CallerVerifier.GetString2(-1144401967), CallerVerifier.GetString2(-1144402044), CallerVerifier.GetString2(-1144101327), True, True, False)))
            scriptArray.Add(CallerVerifier.GetString2(-1144402070))
            scriptArray.Add(CallerVerifier.GetString2(-1144402122))
            scriptArray.Add(CallerVerifier.GetString2(-1144401704))
            scriptArray.Add(CallerVerifier.GetString2(-1144401807))
            scriptArray.Add(CallerVerifier.GetString2(-1144401917))
            scriptArray.Add(CallerVerifier.GetString2(-1144401446))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144401656), CallerVerifier.GetString2(-1144401648), CallerVerifier.GetString2(-1144401184), CallerVerifier.GetString2(-1144401190), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CallerVerifier.GetString2(-1144401240))
            scriptArray.Add(CallerVerifier.GetString2(-1144401288))
            scriptArray.Add(CallerVerifier.GetString2(-1144401354))
            scriptArray.Add(CallerVerifier.GetString2(-1144400960))
            scriptArray.Add(CallerVerifier.GetString2(-1144400994))
            scriptArray.Add(CallerVerifier.GetString2(-1144401140))
            scriptArray.Add(CallerVerifier.GetString2(-1144400538))
            scriptArray.Add(CallerVerifier.GetString2(-1144400602))
            scriptArray.Add(CallerVerifier.GetString2(-1144400216))
            ' AddScriptGroup8 works on the shared list at this position, so anything it adds runs
            ' after the entry just above and before the next Add.
            AddScriptGroup8(scriptArray)
            scriptArray.Add(CallerVerifier.GetString2(-1144400311))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144340747), CallerVerifier.GetString2(-1144400359), CallerVerifier.GetString2(-1144399904), CallerVerifier.GetString2(-1144399960), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CallerVerifier.GetString2(-1144399940))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144439452), CallerVerifier.GetString2(-1144400359), CallerVerifier.GetString2(-1144400049), CallerVerifier.GetString2(-1144399960), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CallerVerifier.GetString2(-1144400078))
            scriptArray.Add(CallerVerifier.GetString2(-1144399699))
            AddScriptGroup9(scriptArray)
            scriptArray.Add(CallerVerifier.GetString2(-1144399752))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144399821), CallerVerifier.GetString2(-1144399845), CallerVerifier.GetString2(-1144399381), CallerVerifier.GetString2(-1144399410), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CallerVerifier.GetString2(-1144399405))
            scriptArray.Add(CallerVerifier.GetString2(-1144399566))
            scriptArray.Add(CallerVerifier.GetString2(-1144399137))
            scriptArray.Add(CallerVerifier.GetString2(-1144399304))
            scriptArray.Add(CallerVerifier.GetString2(-1144398911))
            scriptArray.Add(CallerVerifier.GetString2(-1144399063))
            scriptArray.Add(CallerVerifier.GetString2(-1144398624))
            scriptArray.Add(CallerVerifier.GetString2(-1144398699))
            AddScriptGroup11(scriptArray)
            scriptArray.Add(CallerVerifier.GetString2(-1144398788))
            scriptArray.Add(CallerVerifier.GetString2(-1144398350))
            scriptArray.Add(CallerVerifier.GetString2(-1144398491))
            AddScriptGroup12(scriptArray)
            scriptArray.Add(CallerVerifier.GetString2(-1144398592))
            scriptArray.Add(CallerVerifier.GetString2(-1144398140))
            scriptArray.Add(CallerVerifier.GetString2(-1144398186))
            scriptArray.Add(CallerVerifier.GetString2(-1144398301))
            ' Final entry; the Count read on the lines below covers this entry, everything above
            ' it and whatever the AddScriptGroup8, 9, 11 and 12 helpers contributed.
            scriptArray.Add(CallerVerifier.GetString2(-1144397924))

            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            ' Maximum equals the total entry count, so the bar reaches 100 percent exactly when
            ' the loop below finishes, there being no second pass here.
            progressBar.Properties.Maximum = scriptArray.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            e.ResetScripts()

            Dim k As Integer
            For k = 0 To scriptArray.Count - 1
                ' Updated before each Open so the Catch message names the entry that threw.
                ex = scriptArray.Item(k)
                e.Open(scriptArray.Item(k), Reflection.Missing.Value, 128)
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next

            ' Unlike RunMainBatch, no DataAccess2 queries follow, so this ResetScripts closes the
            ' only pass.
            e.ResetScripts()

            If showMessage Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' The success value here is GetString2(-1144103624); callers treat String.Empty as
            ' failure.
            RunAuxBatch = CallerVerifier.GetString2(-1144103624)
        Catch ex2 As Exception
            ' As in the other functions, Save runs before the Finally block closes the instance.
            e.Save()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If showMessage Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ex & CallerVerifier.GetString2(-1144108132) & ex2.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            RunAuxBatch = String.Empty
        Finally
            ' Runs on every exit, so the instance is closed and the closing registry write made
            ' even after a zero Count.
            e.Close()
            AppHelper.WriteRegistryFlag(15000, 0, False)
        End Try
    End Function

    ''' <summary>
    ''' Single-pass batch built from literal entries, two BuildLogEntry results and whatever
    ''' AddScriptGroup10 contributes; returns GetString2(-1144116830) on completion and String.Empty
    ''' on a zero Count or any exception.
    ''' </summary>
    Public Function RunSecondaryBatch(ByVal scriptName As String, ByVal showMessage As Boolean, ByVal progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim e As New ComApplication
        Dim ex As String = String.Empty
        Try
            ' Passes 40000000 as the first argument where the other three functions pass 4000000;
            ' the closing call in Finally is the same (15000, 0, False) as elsewhere.
            AppHelper.WriteRegistryFlag(40000000, 9500, False)
            e.Title = CallerVerifier.GetString2(-1144472218) & scriptName & CallerVerifier.GetString2(-1144472266)
            e.Position = 5
            e.Open(String.Empty, String.Empty, String.Empty, -1)
            If e.Count = 0 Then
                If showMessage Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & scriptName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                RunSecondaryBatch = String.Empty
                Exit Function
            End If
            Dim scriptArray As New List(Of String)
            scriptArray.Add(CallerVerifier.GetString2(-1144413996))
            scriptArray.Add(CallerVerifier.GetString2(-1144414052))
            scriptArray.Add(CallerVerifier.GetString2(-1144413748))
            ' AddScriptGroup10 is called after only three entries, so anything it adds runs near
            ' the start of this batch and before all the entries listed below.
            AddScriptGroup10(scriptArray)
            scriptArray.Add(CallerVerifier.GetString2(-1144413796))
            scriptArray.Add(CallerVerifier.GetString2(-1144413917))
            scriptArray.Add(CallerVerifier.GetString2(-1144413472))
            scriptArray.Add(CallerVerifier.GetString2(-1144413530))
            scriptArray.Add(CallerVerifier.GetString2(-1144413588))
            ' Both BuildLogEntry calls share their first argument and pass True, False, False;
            ' their CStr results sit between the literal entries in the order shown.
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144447387), CallerVerifier.GetString2(-1144254737), CallerVerifier.GetString2(-1144413238), CallerVerifier.GetString2(-1144127086), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CStr(BuildLogEntry(CallerVerifier.GetString2(-1144447387), CallerVerifier.GetString2(-1144254495), CallerVerifier.GetString2(-1144413272), CallerVerifier.GetString2(-1144345480), CallerVerifier.GetString2(-1144101327), True, False, False)))
            scriptArray.Add(CallerVerifier.GetString2(-1144413311))
            scriptArray.Add(CallerVerifier.GetString2(-1144413353))
            scriptArray.Add(CallerVerifier.GetString2(-1144413418))
            scriptArray.Add(CallerVerifier.GetString2(-1144413050))
            scriptArray.Add(CallerVerifier.GetString2(-1144413097))
            scriptArray.Add(CallerVerifier.GetString2(-1144413183))
            scriptArray.Add(CallerVerifier.GetString2(-1144412709))
            scriptArray.Add(CallerVerifier.GetString2(-1144412769))
            scriptArray.Add(CallerVerifier.GetString2(-1144412847))

            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            ' Maximum is the full count including helper-added entries, so one PerformStep per
            ' entry ends the bar at 100 percent.
            progressBar.Properties.Maximum = scriptArray.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            e.ResetScripts()

            Dim k As Integer
            For k = 0 To scriptArray.Count - 1
                ' Holds the current entry for the Catch message, as in the other functions.
                ex = scriptArray.Item(k)
                e.Open(scriptArray.Item(k), Reflection.Missing.Value, 128)
                ' Lets the UI redraw the bar and handle input between scripts, since the loop runs
                ' on the calling thread.
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next

            e.ResetScripts()
            If showMessage Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' Success value for this batch; any failure path sets String.Empty instead.
            RunSecondaryBatch = CallerVerifier.GetString2(-1144116830)
        Catch ex2 As Exception
            ' The instance is saved on failure and then closed by Finally.
            e.Save()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If showMessage Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ex & CallerVerifier.GetString2(-1144108132) & ex2.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            RunSecondaryBatch = String.Empty
        Finally
            ' Closes the instance on every exit, including the early return after a zero Count.
            e.Close()
            AppHelper.WriteRegistryFlag(15000, 0, False)
        End Try
    End Function

    ''' <summary>
    ''' Shortest batch: fourteen literal entries, no helpers and no BuildLogEntry calls, run in one
    ''' pass; returns GetString2(-1144472025) on completion and String.Empty on a zero Count or any
    ''' exception.
    ''' </summary>
    Public Function RunTailBatch(ByVal scriptName As String, ByVal showMessage As Boolean, ByVal progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim e As New ComApplication
        Dim ex As String = String.Empty
        Try
            ' Same opening arguments as RunMainBatch and RunAuxBatch, undone by the (15000, 0,
            ' False) call in Finally.
            AppHelper.WriteRegistryFlag(4000000, 9500, False)
            e.Title = CallerVerifier.GetString2(-1144472218) & scriptName & CallerVerifier.GetString2(-1144472266)
            e.Position = 5
            e.Open(String.Empty, String.Empty, String.Empty, -1)
            If e.Count = 0 Then
                If showMessage Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & scriptName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                RunTailBatch = String.Empty
                Exit Function
            End If
            Dim scriptArray As New List(Of String)
            scriptArray.Add(CallerVerifier.GetString2(-1144412911))
            scriptArray.Add(CallerVerifier.GetString2(-1144412493))
            scriptArray.Add(CallerVerifier.GetString2(-1144412192))
            scriptArray.Add(CallerVerifier.GetString2(-1144412250))
            scriptArray.Add(CallerVerifier.GetString2(-1144412315))
            scriptArray.Add(CallerVerifier.GetString2(-1144412377))
            scriptArray.Add(CallerVerifier.GetString2(-1144411929))
            scriptArray.Add(CallerVerifier.GetString2(-1144411998))
            scriptArray.Add(CallerVerifier.GetString2(-1144412051))
            scriptArray.Add(CallerVerifier.GetString2(-1144412119))
            scriptArray.Add(CallerVerifier.GetString2(-1144411673))
            scriptArray.Add(CallerVerifier.GetString2(-1144411739))
            scriptArray.Add(CallerVerifier.GetString2(-1144411802))
            ' With no helper calls the list always holds exactly 14 entries at this point.
            scriptArray.Add(CallerVerifier.GetString2(-1144411845))

            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            ' Maximum is 14, so each PerformStep moves the bar by one fourteenth, about 7.1
            ' percent, and the bar reaches 100 percent after the last entry.
            progressBar.Properties.Maximum = scriptArray.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0

            e.ResetScripts()

            Dim k As Integer
            For k = 0 To scriptArray.Count - 1
                ' Assigned before Open so a failing entry can be named in the error message.
                ex = scriptArray.Item(k)
                e.Open(scriptArray.Item(k), Reflection.Missing.Value, 128)
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next

            ' Called after the only pass, matching the call made before the loop.
            e.ResetScripts()
            If showMessage Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' Success value for this batch; every failure path returns String.Empty.
            RunTailBatch = CallerVerifier.GetString2(-1144472025)
        Catch ex2 As Exception
            ' Saved before Finally closes the instance, as in the other three functions.
            e.Save()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If showMessage Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ex & CallerVerifier.GetString2(-1144108132) & ex2.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            RunTailBatch = String.Empty
        Finally
            ' Close runs whether the batch finished, returned early or failed.
            e.Close()
            ' Restores the flag with the same arguments used by every function in this module.
            AppHelper.WriteRegistryFlag(15000, 0, False)
        End Try
    End Function
End Module
