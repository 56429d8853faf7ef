' Five public functions each open a ComApplication for the named database and run a fixed, ordered
' list of script strings through connection.Open one at a time, advancing a DevExpress progress
' bar after each one. When showMessages is set, they report the outcome in message boxes.
' RunInvoiceSync, RunStatusSync and RunFullSync then clear the list, let a helper refill it, and
' run a second batch in which each script's exception is swallowed. RunCustomerSync and
' RunShortSync stop after the first batch. Every function wraps its work in two
' AppHelper.WriteRegistryFlag calls and closes the connection in a Finally, so both run on every
' exit path, including the early return. RunFullSync splices the JSON from the two private
' serializers into its last first-batch script.
Imports System.IO.Compression
Imports Newtonsoft.Json.Linq
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.Text.Json

Partial Module DatabaseScripts


    ''' <summary>
    ''' Runs the invoice script set in two phases on one connection. On success it returns the text
    ''' for key -1144472003. It returns String.Empty when connection.Count is zero after opening, or
    ''' when a first-phase script or another step outside the guarded blocks throws. Second-phase
    ''' script errors never change the result, because they are swallowed inside the loop.
    ''' </summary>
    Function RunInvoiceSync(databaseName As String, showMessages As Boolean, progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        ' One connection serves both phases and the final Commit calls. The Finally closes it
        ' whatever path leaves the Try, including the early return when Count is zero.
        Dim connection As New ComApplication
        Dim scripts As List(Of String), i, j As Integer
        ' Holds the script last handed to connection.Open so the Catch can put it in front of the
        ' exception text. It stays empty if the failure happens before the first loop starts.
        Dim currentScript As String = String.Empty

        Try
            ' Paired with the WriteRegistryFlag(15000, 0, False) call in the Finally, so the
            ' second call follows this one even when the function leaves early or fails.
            AppHelper.WriteRegistryFlag(4000000, 9500, False)
            ' The title is fixed text around databaseName. It and Position are set before the
            ' four-argument Open with empty strings and -1, which must come first because Count is
            ' checked right after it.
            connection.Title = CallerVerifier.GetString2(-1144472218) & databaseName & CallerVerifier.GetString2(-1144472266)
            connection.Position = 5
            connection.Open(String.Empty, String.Empty, String.Empty, -1)
            ' A zero Count ends the run before any script executes. The user sees an error naming
            ' databaseName, and String.Empty is returned while the Finally still closes the
            ' connection.
            If connection.Count = 0 Then
                If showMessages Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & databaseName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If

            ' The loop runs entries strictly by index, so their order here is their execution
            ' order. The four BuildLogEntry results run at exactly the slots where they are added,
            ' between the plain scripts.
            scripts = New List(Of String)
            scripts.Add(CallerVerifier.GetString2(-1144411397))
            scripts.Add(CallerVerifier.GetString2(-1144411486))
            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144405635), CallerVerifier.GetString2(-1144411150), CallerVerifier.GetString2(-1144411220), CallerVerifier.GetString2(-1144101327), True, False, False))
            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144405635), CallerVerifier.GetString2(-1144411215), CallerVerifier.GetString2(-1144411293), CallerVerifier.GetString2(-1144101327), True, False, False))
            scripts.Add(CallerVerifier.GetString2(-1144411280))
            scripts.Add(CallerVerifier.GetString2(-1144411329))
            scripts.Add(CallerVerifier.GetString2(-1144410905))
            scripts.Add(CallerVerifier.GetString2(-1144410973))
            scripts.Add(CallerVerifier.GetString2(-1144411057))
            scripts.Add(CallerVerifier.GetString2(-1144411086))
            scripts.Add(CallerVerifier.GetString2(-1144410678))
            scripts.Add(CallerVerifier.GetString2(-1144410701))
            scripts.Add(CallerVerifier.GetString2(-1144410764))
            scripts.Add(CallerVerifier.GetString2(-1144410818))
            scripts.Add(CallerVerifier.GetString2(-1144410421))
            scripts.Add(CallerVerifier.GetString2(-1144410447))
            scripts.Add(CallerVerifier.GetString2(-1144410503))
            scripts.Add(CallerVerifier.GetString2(-1144410117))
            scripts.Add(CallerVerifier.GetString2(-1144410209))
            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144410311), CallerVerifier.GetString2(-1144410355), CallerVerifier.GetString2(-1144409877), CallerVerifier.GetString2(-1144226630), CallerVerifier.GetString2(-1144101327), True, False, False))
            scripts.Add(CallerVerifier.GetString2(-1144409920))
            scripts.Add(CallerVerifier.GetString2(-1144410012))
            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144410311), CallerVerifier.GetString2(-1144410106), CallerVerifier.GetString2(-1144409620), CallerVerifier.GetString2(-1144397593), CallerVerifier.GetString2(-1144101327), True, False, False))
            scripts.Add(CallerVerifier.GetString2(-1144409639))
            scripts.Add(CallerVerifier.GetString2(-1144409781))
            scripts.Add(CallerVerifier.GetString2(-1144409348))
            scripts.Add(CallerVerifier.GetString2(-1144409462))
            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144447410), CallerVerifier.GetString2(-1144409514), CallerVerifier.GetString2(-1144409589), CallerVerifier.GetString2(-1144409115), CallerVerifier.GetString2(-1144101327), True, False, False))
            scripts.Add(CallerVerifier.GetString2(-1144409097))

            ' Step is 1 and Maximum equals the list size, so the bar reaches full exactly as the
            ' last script finishes. With the 29 entries here, each script adds roughly 3.4
            ' percent.
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = scripts.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0
            ' Commit is called once before the loop and once after it, so the whole first phase
            ' sits between two Commit calls on the same connection.
            connection.Commit()
            ' No per-script Try here. The first script that throws jumps straight to the Catch,
            ' the rest of the list is skipped, and neither the closing Commit nor the second phase
            ' runs.
            For i = 0 To scripts.Count - 1
                currentScript = scripts(i)
                connection.Open(scripts(i), , 128)
                ' DoEvents lets the window handle pending messages between scripts, so the
                ' progress bar repaints while a long batch is running.
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next
            connection.Commit()

            ' The success box is shown after the first phase but before the second phase starts.
            ' Any splash form is closed first so the box is not left behind it.
            If showMessages Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' The same list and progress bar are reused. AddMainBatchScripts fills the cleared
            ' list, and the bar is reset to count the new entries from zero.
            scripts.Clear()
            AddMainBatchScripts(scripts)
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = scripts.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0
            connection.Commit()
            For j = 0 To scripts.Count - 1
                currentScript = scripts(j)
                ' Each second-phase script is guarded on its own, so a failing script is skipped
                ' silently, the bar still steps, and the loop moves on with no message to the
                ' user.
                Try
                    connection.Open(scripts(j), , 128)
                Catch
                End Try
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next
            ' A failure of the closing Commit is ignored as well, so once the first phase has
            ' succeeded the function still returns the success text.
            Try
                connection.Commit()
            Catch
            End Try
            Return CallerVerifier.GetString2(-1144472003)

        Catch ex As Exception
            ' For an exception that escapes, Save is called and the splash form is closed even
            ' when showMessages is False. The message then shows the failing script, a fixed
            ' separator and the exception text.
            connection.Save()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If showMessages Then DevExpress.XtraEditors.XtraMessageBox.Show(currentScript & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        Finally

            ' Runs on success, on failure and on the early return, so the connection is always
            ' closed and the second registry call always made.
            connection.Close()
            AppHelper.WriteRegistryFlag(15000, 0, False)

        End Try

    End Function
    ''' <summary>
    ''' Follows the same two-phase flow as RunInvoiceSync, with its own eight-script first batch and
    ''' AddAuxBatchScripts for the second phase. Its success text comes from key -1144472053.
    ''' </summary>
    Function RunStatusSync(databaseName As String, showMessages As Boolean, progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim connection As New ComApplication
        Dim scripts As List(Of String), i, j As Integer
        Dim currentScript As String = String.Empty

        Try
            AppHelper.WriteRegistryFlag(4000000, 9500, False)
            connection.Title = CallerVerifier.GetString2(-1144472218) & databaseName & CallerVerifier.GetString2(-1144472266)
            connection.Position = 5
            connection.Open(String.Empty, String.Empty, String.Empty, -1)
            ' Same early exit as in RunInvoiceSync: a zero Count shows an error naming
            ' databaseName and returns String.Empty before any script runs.
            If connection.Count = 0 Then
                If showMessages Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & databaseName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If

            scripts = New List(Of String)
            scripts.Add(CallerVerifier.GetString2(-1144409161))
            scripts.Add(CallerVerifier.GetString2(-1144408916))
            scripts.Add(CallerVerifier.GetString2(-1144409002))
            scripts.Add(CallerVerifier.GetString2(-1144408626))
            scripts.Add(CallerVerifier.GetString2(-1144408725))
            scripts.Add(CallerVerifier.GetString2(-1144408768))
            scripts.Add(CallerVerifier.GetString2(-1144408809))
            scripts.Add(CallerVerifier.GetString2(-1144408354))
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            ' With 8 entries and Step 1, each first-phase script moves the bar by 12.5 percent, so
            ' 8 steps reach Maximum 8.
            progressBar.Properties.Maximum = scripts.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0
            connection.Commit()
            For i = 0 To scripts.Count - 1
                currentScript = scripts(i)
                ' Unguarded, so the first failing script aborts the run into the Catch and returns
                ' String.Empty.
                connection.Open(scripts(i), , 128)
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next
            connection.Commit()

            If showMessages Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            scripts.Clear()
            ' AddAuxBatchScripts supplies the second batch, which runs with per-script errors
            ' ignored, exactly as in the other two-phase functions.
            AddAuxBatchScripts(scripts)
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = scripts.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0
            connection.Commit()
            For j = 0 To scripts.Count - 1
                currentScript = scripts(j)
                Try
                    connection.Open(scripts(j), , 128)
                Catch
                End Try
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next
            Try
                connection.Commit()
            Catch
            End Try
            Return CallerVerifier.GetString2(-1144472053)

        Catch ex As Exception
            ' Same failure handling as the other functions: Save, close the splash form, show the
            ' failing script with the exception text when showMessages is set, and return
            ' String.Empty.
            connection.Save()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If showMessages Then DevExpress.XtraEditors.XtraMessageBox.Show(currentScript & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        Finally

            connection.Close()
            AppHelper.WriteRegistryFlag(15000, 0, False)

        End Try

    End Function
    ''' <summary>
    ''' The largest two-phase run. Its first batch has 44 fixed entries plus one settings script
    ''' appended at the end, and AddSecondaryBatchScripts supplies the second batch. On success it
    ''' returns the text for key -1144472063.
    ''' </summary>
    Function RunFullSync(databaseName As String, showMessages As Boolean, progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim connection As New ComApplication
        Dim scripts As List(Of String), i, j As Integer
        Dim currentScript As String = String.Empty

        Try
            AppHelper.WriteRegistryFlag(4000000, 9500, False)
            connection.Title = CallerVerifier.GetString2(-1144472218) & databaseName & CallerVerifier.GetString2(-1144472266)
            connection.Position = 5
            connection.Open(String.Empty, String.Empty, String.Empty, -1)
            If connection.Count = 0 Then
                If showMessages Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & databaseName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If

            scripts = New List(Of String)
            scripts.Add(CallerVerifier.GetString2(-1144408522))
            scripts.Add(CallerVerifier.GetString2(-1144408120))
            scripts.Add(CallerVerifier.GetString2(-1144408179))
            scripts.Add(CallerVerifier.GetString2(-1144407941))
            scripts.Add(CallerVerifier.GetString2(-1144407765))
            scripts.Add(CallerVerifier.GetString2(-1144407525))
            scripts.Add(CallerVerifier.GetString2(-1144407142))
            scripts.Add(CallerVerifier.GetString2(-1144407212))
            scripts.Add(CallerVerifier.GetString2(-1144407266))
            scripts.Add(CallerVerifier.GetString2(-1144406547))
            scripts.Add(CallerVerifier.GetString2(-1144406307))
            scripts.Add(CallerVerifier.GetString2(-1144406374))
            scripts.Add(CallerVerifier.GetString2(-1144406450))
            scripts.Add(CallerVerifier.GetString2(-1144406467))
            scripts.Add(CallerVerifier.GetString2(-1144406095))
            scripts.Add(CallerVerifier.GetString2(-1144406162))
            scripts.Add(CallerVerifier.GetString2(-1144406190))
            scripts.Add(CallerVerifier.GetString2(-1144422198))
            scripts.Add(CallerVerifier.GetString2(-1144422215))
            scripts.Add(CallerVerifier.GetString2(-1144422293))
            scripts.Add(CallerVerifier.GetString2(-1144422365))
            scripts.Add(CallerVerifier.GetString2(-1144421920))
            scripts.Add(CallerVerifier.GetString2(-1144421929))
            scripts.Add(CallerVerifier.GetString2(-1144422114))
            scripts.Add(CallerVerifier.GetString2(-1144421693))
            ' This is the only BuildLogEntry call in the file whose second Boolean argument is
            ' True. All the other calls pass True, False, False.
            scripts.Add(BuildLogEntry(CallerVerifier.GetString2(-1144341627), CallerVerifier.GetString2(-1144421866), CallerVerifier.GetString2(-1144421408), CallerVerifier.GetString2(-1144421414), CallerVerifier.GetString2(-1144101327), True, True, False))
            scripts.Add(CallerVerifier.GetString2(-1144421461))
            scripts.Add(CallerVerifier.GetString2(-1144421485))
            scripts.Add(CallerVerifier.GetString2(-1144421537))
            scripts.Add(CallerVerifier.GetString2(-1144421627))
            scripts.Add(CallerVerifier.GetString2(-1144421215))
            scripts.Add(CallerVerifier.GetString2(-1144421353))
            scripts.Add(CallerVerifier.GetString2(-1144421047))
            scripts.Add(CallerVerifier.GetString2(-1144420701))
            scripts.Add(CallerVerifier.GetString2(-1144420857))
            scripts.Add(CallerVerifier.GetString2(-1144420148))
            scripts.Add(CallerVerifier.GetString2(-1144420201))
            scripts.Add(CallerVerifier.GetString2(-1144419927))
            scripts.Add(CallerVerifier.GetString2(-1144419947))
            scripts.Add(CallerVerifier.GetString2(-1144420053))
            scripts.Add(CallerVerifier.GetString2(-1144419823))
            scripts.Add(CallerVerifier.GetString2(-1144419395))
            scripts.Add(CallerVerifier.GetString2(-1144419513))
            scripts.Add(CallerVerifier.GetString2(-1144419151))

            ' Both serializers catch their own exceptions, show an alert, and return String.Empty.
            ' The script below is therefore still built and run, with empty text in place of the
            ' JSON that failed.
            Dim providerJson As String = SerializeProviderSettings()
            Dim adJson As String = SerializeAdSettings()

            ' Each JSON text goes through AppHelper.EscapeQuotes and is then spliced between three
            ' fixed pieces of script text. Because it is added last, it runs only after all 44
            ' earlier scripts succeed.
            scripts.Add(CallerVerifier.GetString2(-1144419253) & AppHelper.EscapeQuotes(providerJson) & CallerVerifier.GetString2(-1144418851) & AppHelper.EscapeQuotes(adJson) & CallerVerifier.GetString2(-1144418884))

            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            ' 45 entries here, so each first-phase step adds roughly 2.2 percent.
            progressBar.Properties.Maximum = scripts.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0
            connection.Commit()
            For i = 0 To scripts.Count - 1
                currentScript = scripts(i)
                connection.Open(scripts(i), , 128)
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next
            connection.Commit()

            If showMessages Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            scripts.Clear()
            ' AddSecondaryBatchScripts refills the cleared list. The bar restarts at zero with its
            ' Maximum set to the new count.
            AddSecondaryBatchScripts(scripts)
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            progressBar.Properties.Maximum = scripts.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0
            connection.Commit()
            For j = 0 To scripts.Count - 1
                currentScript = scripts(j)
                ' A failing second-phase script is skipped silently, and the loop continues with
                ' the next one.
                Try
                    connection.Open(scripts(j), , 128)
                Catch
                End Try
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next
            Try
                connection.Commit()
            Catch
            End Try
            Return CallerVerifier.GetString2(-1144472063)

        Catch ex As Exception
            ' Reached only from the first phase or from unguarded steps. The second-phase scripts
            ' and the final Commit cannot bring control here.
            connection.Save()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If showMessages Then DevExpress.XtraEditors.XtraMessageBox.Show(currentScript & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        Finally

            connection.Close()
            AppHelper.WriteRegistryFlag(15000, 0, False)

        End Try

    End Function
    ''' <summary>
    ''' A single-phase run of 20 scripts with no second batch. The success text from key -1144472033
    ''' is stored in result and returned after the Finally has closed the connection.
    ''' </summary>
    Function RunCustomerSync(databaseName As String, showMessages As Boolean, progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim connection As New ComApplication
        ' result is assigned only on the success path or in the Catch, and the Catch returns at
        ' once. So the Return after End Try is reached only after a successful run.
        Dim scripts As List(Of String), i As Integer, result As String
        Dim currentScript As String = String.Empty

        Try
            AppHelper.WriteRegistryFlag(4000000, 9500, False)
            connection.Title = CallerVerifier.GetString2(-1144472218) & databaseName & CallerVerifier.GetString2(-1144472266)
            connection.Position = 5
            connection.Open(String.Empty, String.Empty, String.Empty, -1)
            If connection.Count = 0 Then
                If showMessages Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & databaseName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If

            scripts = New List(Of String)
            scripts.Add(CallerVerifier.GetString2(-1144418917))
            scripts.Add(CallerVerifier.GetString2(-1144418334))
            scripts.Add(CallerVerifier.GetString2(-1144418374))
            scripts.Add(CallerVerifier.GetString2(-1144418441))
            scripts.Add(CallerVerifier.GetString2(-1144418150))
            scripts.Add(CallerVerifier.GetString2(-1144418256))
            scripts.Add(CallerVerifier.GetString2(-1144417880))
            scripts.Add(CallerVerifier.GetString2(-1144417928))
            scripts.Add(CallerVerifier.GetString2(-1144417998))
            scripts.Add(CallerVerifier.GetString2(-1144417545))
            scripts.Add(CallerVerifier.GetString2(-1144417655))
            scripts.Add(CallerVerifier.GetString2(-1144417670))
            ' String.Format fills the template's placeholders with DataAccess.ExportFolderName, so
            ' this script's text depends on that value at call time.
            scripts.Add(String.Format(CallerVerifier.GetString2(-1144417773), DataAccess.ExportFolderName))
            scripts.Add(CallerVerifier.GetString2(-1144417320))
            scripts.Add(CallerVerifier.GetString2(-1144417420))
            scripts.Add(CallerVerifier.GetString2(-1144417514))
            scripts.Add(CallerVerifier.GetString2(-1144417072))
            scripts.Add(CallerVerifier.GetString2(-1144416094))
            scripts.Add(CallerVerifier.GetString2(-1144416142))
            scripts.Add(CallerVerifier.GetString2(-1144416198))
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            ' 20 entries give 5 percent per script.
            progressBar.Properties.Maximum = scripts.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0
            connection.Commit()
            For i = 0 To scripts.Count - 1
                currentScript = scripts(i)
                ' The first failing script aborts the run, and the remaining entries are not
                ' executed.
                connection.Open(scripts(i), , 128)
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next
            connection.Commit()

            If showMessages Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            result = CallerVerifier.GetString2(-1144472033)

        Catch ex As Exception
            ' The failure path returns String.Empty from inside the Catch, and the Finally still
            ' runs afterwards.
            connection.Save()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If showMessages Then DevExpress.XtraEditors.XtraMessageBox.Show(currentScript & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            result = String.Empty
            Return result

        Finally

            connection.Close()
            AppHelper.WriteRegistryFlag(15000, 0, False)

        End Try
        ' Returns the success text set just before the Catch.
        Return result
    End Function
    ''' <summary>
    ''' The shortest run: one phase of two scripts. Its first entry uses the same key as the fourth
    ''' script of RunCustomerSync, and it returns the same success text as that function.
    ''' </summary>
    Function RunShortSync(databaseName As String, showMessages As Boolean, progressBar As DevExpress.XtraEditors.ProgressBarControl) As String
        Dim connection As New ComApplication
        Dim scripts As List(Of String), i As Integer, result As String
        Dim currentScript As String = String.Empty

        Try
            AppHelper.WriteRegistryFlag(4000000, 9500, False)
            connection.Title = CallerVerifier.GetString2(-1144472218) & databaseName & CallerVerifier.GetString2(-1144472266)
            connection.Position = 5
            connection.Open(String.Empty, String.Empty, String.Empty, -1)
            If connection.Count = 0 Then
                If showMessages Then DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378) & databaseName), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            End If

            scripts = New List(Of String)
            scripts.Add(CallerVerifier.GetString2(-1144418441))
            scripts.Add(CallerVerifier.GetString2(-1144415786))
            progressBar.Properties.Step = 1
            progressBar.Properties.PercentView = True
            ' With 2 entries, each script moves the bar by 50 percent.
            progressBar.Properties.Maximum = scripts.Count
            progressBar.Properties.Minimum = 0
            progressBar.EditValue = 0
            connection.Commit()
            For i = 0 To scripts.Count - 1
                currentScript = scripts(i)
                ' Unguarded like every first-phase loop, so an error in either script returns
                ' String.Empty through the Catch.
                connection.Open(scripts(i), , 128)
                Application.DoEvents()
                progressBar.PerformStep()
                progressBar.Update()
            Next
            connection.Commit()

            If showMessages Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144482507)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            result = CallerVerifier.GetString2(-1144472033)

        Catch ex As Exception
            connection.Save()
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            If showMessages Then DevExpress.XtraEditors.XtraMessageBox.Show(currentScript & CallerVerifier.GetString2(-1144108132) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            result = String.Empty
            Return result

        Finally

            connection.Close()
            AppHelper.WriteRegistryFlag(15000, 0, False)

        End Try
        ' Reached only on success, because the Catch returns on its own.
        Return result
    End Function
    ''' <summary>
    ''' Declared without an As clause, so it returns Object. The assignment to the String variable
    ''' adJson in RunFullSync converts the result. Only the five AD_ properties set below are given
    ''' values; any other properties of Settings2 keep their defaults.
    ''' </summary>
    Private Function SerializeAdSettings()
        Try
            Dim settings As New InvoiceModels.Settings2
            settings.AD_ZeroNetValueNoSent = True
            settings.AD_GroupingDetails = False
            settings.AD_CommentsSend = False
            settings.AD_AutoFilterLinks = False
            settings.AD_DaysBefore = -1
            ' Newtonsoft's JsonConvert serializes the whole Settings2 instance, so the output
            ' contains every property it serializes, including those left at their defaults.
            Return Newtonsoft.Json.JsonConvert.SerializeObject(settings)
        Catch ex As Exception
            ' On failure it shows a timed alert with the exception text and returns String.Empty.
            ' RunFullSync then splices that empty text into its last script instead of stopping.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025412) & ex.Message.ToString, 10000)
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Builds a ConnectionSettings in which every property it assigns is String.Empty, and returns
    ''' it as JSON for RunFullSync's settings script. Properties not assigned here keep whatever
    ''' defaults the class gives them.
    ''' </summary>
    Private Function SerializeProviderSettings() As String
        Try
            Dim settings As New InvoiceModels.ConnectionSettings
            settings.Ylida_Username = String.Empty
            settings.Ylida_Password = String.Empty
            settings.Ylida_URLInvoice = String.Empty
            settings.Ylida_URLInvoiceUpload = String.Empty
            settings.Ylida_URLInvoiceStatus = String.Empty

            settings.ESKAP_Username = String.Empty
            settings.ESKAP_Password = String.Empty
            settings.ESKAP_Token = String.Empty

            settings.ESKAP_customers_id = String.Empty
            settings.ESKAP_recipient_email = String.Empty

            settings.ESKAP_FetchCustomerInfo = String.Empty
            settings.ESKAP_One_Call_Send = String.Empty
            settings.ESKAP_Send_MyDataXML = String.Empty
            settings.ESKAP_Invoice_Upload = String.Empty

            ' The resulting JSON carries empty values for all the Ylida_ and ESKAP_ fields set
            ' above.
            Return Newtonsoft.Json.JsonConvert.SerializeObject(settings)
        Catch ex As Exception
            ' Same fallback as SerializeAdSettings: alert, then String.Empty, which RunFullSync
            ' still escapes and embeds.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025463) & ex.Message.ToString, 10000)
            Return String.Empty
        End Try

    End Function

End Module
