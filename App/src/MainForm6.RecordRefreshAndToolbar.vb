' Handles the main host form's toolbar and menu clicks, plus two record-refresh routines. The
' refresh routines read rows from a query, list the version files in a server folder for each row,
' and for each file open, drive and close a single ComApplication object, reporting each file's
' outcome through timed alerts. Most form-opening handlers share one pattern: show a wait form,
' reuse an owned form found by key, or else create, own and show a new one. Other handlers show
' windows obtained from AppHost.AppHost, open viewers through FormLauncher, or write
' DataAccess.ControlTypeName just before opening a report viewer. Many handlers wrap their work in
' a Try with an empty Catch, so callers never see an exception from them.
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class AppHost
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Walks each row returned by a query on MainMenuHelper.DatabaseName. For each row it lists the
    ''' version files under serverPath joined with one column of that row, then opens a
    ''' ComApplication window titled with each file's path, refreshes it, issues two Open calls,
    ''' refreshes again and closes it. The same ComApplication object is reused for every file of
    ''' every row. The outer Catch swallows any exception, so RunPrimaryAction returns normally even
    ''' when the run stops partway.
    ''' </summary>
    Private Sub RefreshRecordsFromDatabase()
        Try
            Dim app As ComApplication
            Dim serverPath As String = MainMenuHelper.ServerAddress
            Dim files As List(Of String) = New List(Of String)
            Dim rowCount = 0
            app = New ComApplication
            ' If this returns Nothing, the HasRows check throws, the Finally skips Close because
            ' of its IsNot Nothing test, and the outer Catch ends the method without any message.
            Dim reader = DataAccess2.ExecuteReaderOnDatabase(CallerVerifier.GetString2(-1144494760), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting)
            Try
            ' An empty result set shows a warning and exits. The Finally below still closes the
            ' reader on that path.
            If reader.HasRows = True Then
                While reader.Read
                    rowCount = rowCount + 1
                    ' files is replaced for each row rather than added to, so only the current
                    ' row's files are handled. CStr on a DBNull column value throws
                    ' InvalidCastException, which ends the whole run through the outer Catch. A
                    ' Nothing result skips the row entirely.
                    files = UpdateManager.ListVersionFiles(AppHelper.CombinePathSegments(serverPath, CStr(reader(CallerVerifier.GetString2(-1144494725)))), True, False)
                    If files IsNot Nothing Then
                        ' rowCount is 1 only on the first row, so the extra file is appended once
                        ' per call, after that row's own version files, when that row's folder is
                        ' listed.
                        If rowCount = 1 Then
                            files.Add(AppHelper.CombinePathSegments(serverPath, CallerVerifier.GetString2(-1144497461)))
                        End If
                        ' Worked example: if the first row lists three files, files.Count becomes
                        ' 4 and h runs from 0 to 3, with the appended path handled last at h = 3.
                        ' If the first row's listing is Nothing, rowCount is already 2 on the next
                        ' row, so the appended path is never handled in this call.
                        For h = 0 To files.Count - 1
                            ' Closes any window still counted as open before the title and
                            ' position are set for the next file, so each Open below starts with
                            ' no window carried over.
                            If app.Count = 1 Then
                                app.Close()
                            End If
                            app.Title = CallerVerifier.GetString2(-1144472218) + files(h) + CallerVerifier.GetString2(-1144472266)
                            app.Position = 5
                            ' Opens with empty arguments. Afterwards a Count of 0 is treated as a
                            ' failure to open this file.
                            app.Open(String.Empty, String.Empty, String.Empty, -1)
                            If app.Count = 0 Then
                                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378)) + files(h), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                ' Leaves the method at once, abandoning the remaining files and
                                ' rows. VB still runs the enclosing Finally, so the reader is
                                ' closed. The inner Try has not been entered yet, so its Finally
                                ' does not run here.
                                Exit Sub
                            End If
                            Try
                                ' Refresh, the two Opens and the second Refresh run in that order.
                                ' A throw from any of them skips the success alert and goes to the
                                ' Catch.
                                app.Refresh()
                                app.Open(CallerVerifier.GetString2(-1143608204), System.Reflection.Missing.Value, -1)
                                app.Open(CallerVerifier.GetString2(-1143608313), System.Reflection.Missing.Value, -1)
                                app.Refresh()
                                ' This is the success report: the translated template gets
                                ' files(h) as its {0} and stays up for 5000 ms.
                                GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143607849)), files(h)), 5000)
                            Catch
                                ' This is the failure report, shown for 10000 ms, after which Save
                                ' is called. If Save itself throws, the Finally still closes the
                                ' window, and the exception then reaches the outer Catch, which
                                ' ends the whole run.
                                GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143607944)), files(h)), 10000)
                                app.Save()
                            Finally
                                ' Runs after each file whether it succeeded or failed, so at most
                                ' one window is open between iterations.
                                If app.Count = 1 Then
                                    app.Close()
                                End If
                            End Try
                        Next
                    End If
                End While
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143608053)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Finally
                ' Runs on every exit from the row loop, including both Exit Sub paths and any
                ' exception, before the outer Catch.
                If reader IsNot Nothing Then reader.Close()
            End Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Behaves exactly like RefreshRecordsFromDatabase, with the same query, columns, first-row
    ''' extra file, alerts and error handling. The only difference is on the success path, where a
    ''' single Open with a different key replaces the two Opens between the Refresh calls. A change
    ''' to the shared steps has to be made in both methods.
    ''' </summary>
    Private Sub RefreshRecordsFromDatabaseAlt()
        Try
            Dim app As ComApplication
            Dim serverPath As String = MainMenuHelper.ServerAddress
            Dim files As List(Of String) = New List(Of String)
            Dim rowCount = 0
            app = New ComApplication
            Dim reader = DataAccess2.ExecuteReaderOnDatabase(CallerVerifier.GetString2(-1144494760), MainMenuHelper.DatabaseName, DataAccess2.DefaultSetting)
            Try
            If reader.HasRows = True Then
                While reader.Read
                    rowCount = rowCount + 1
                    files = UpdateManager.ListVersionFiles(AppHelper.CombinePathSegments(serverPath, CStr(reader(CallerVerifier.GetString2(-1144494725)))), True, False)
                    If files IsNot Nothing Then
                        If rowCount = 1 Then
                            files.Add(AppHelper.CombinePathSegments(serverPath, CallerVerifier.GetString2(-1144497461)))
                        End If
                        For h = 0 To files.Count - 1
                            If app.Count = 1 Then
                                app.Close()
                            End If
                            app.Title = CallerVerifier.GetString2(-1144472218) + files(h) + CallerVerifier.GetString2(-1144472266)
                            app.Position = 5
                            app.Open(String.Empty, String.Empty, String.Empty, -1)
                            If app.Count = 0 Then
                                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144486378)) + files(h), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Exit Sub
                            End If
                            Try
                                app.Refresh()
                                ' The one step that differs from RefreshRecordsFromDatabase: one
                                ' Open call here in place of two.
                                app.Open(CallerVerifier.GetString2(-1143607654), System.Reflection.Missing.Value, -1)
                                app.Refresh()
                                GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143607849)), files(h)), 5000)
                            Catch
                                GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1143607944)), files(h)), 10000)
                                app.Save()
                            Finally
                                If app.Count = 1 Then
                                    app.Close()
                                End If
                            End Try
                        Next
                    End If
                End While
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143608053)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Finally
                If reader IsNot Nothing Then reader.Close()
            End Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Delegates to OpenBbaDialog and passes Nothing for both sender and e, so what runs there
    ''' cannot depend on which item was clicked.
    ''' </summary>
    Private Sub OpenDefaultView(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton1.ItemClick
        OpenBbaDialog(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' DataAccess.IsDirty decides which window is shown: the alternate window when it is True, the
    ''' default window otherwise. Show(Me) makes this form the owner. Any exception from either
    ''' getter or Show is dropped.
    ''' </summary>
    Private Sub ShowSelectedWindow(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton2.ItemClick
        Try
            If DataAccess.IsDirty = True Then
                AppHost.AppHost.GetAlternateWindow().Show(Me)
            Else
                AppHost.AppHost.GetDefaultWindow().Show(Me)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' ShowDialog is modal, so this handler does not return until the config dialog is closed.
    ''' There is no Try here, unlike ShowSelectedWindow, so an exception propagates to the toolbar's
    ''' caller.
    ''' </summary>
    Private Sub ShowConfigDialog(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton3.ItemClick
        AppHost.AppHost.GetConfigDialog().ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' The Open* handlers in this file, OpenDefaultView aside, all follow this pattern. A wait form is shown, an existing owned
    ''' form found by key is brought forward, and otherwise a new one is created, owned and shown.
    ''' The last ShowForm argument, False, keeps a call from throwing when a wait form is already
    ''' up. CloseForm(False) in Finally removes the wait form even when construction throws, and the
    ''' empty Catch drops that exception.
    ''' </summary>
    Private Sub OpenReportWindowOne(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button2322.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144376436)) = False Then
                Dim n As New ReportOptionsForm(1, 141)
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Passes the same key to ActivateOwnedForm as OpenReportWindowOne, so both buttons give that
    ''' check identical arguments. Only the construction differs: 2, 142 here against 1, 141 there.
    ''' </summary>
    Private Sub OpenReportWindowTwo(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton5.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144376436)) = False Then
                Dim n As New ReportOptionsForm(2, 142)
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenReportPrintForm(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button234.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144149504)) = False Then
                Dim n As New ReportPrintForm
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the window without a wait form or Try, so an exception from the getter or from Show
    ''' propagates.
    ''' </summary>
    Private Sub ShowPrimaryWindow(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton7.ItemClick
        AppHost.AppHost.GetPrimaryWindow().Show(Me)
    End Sub
    ''' <summary>
    ''' Follows the same pattern as OpenReportWindowOne. Only the key and the form constructed
    ''' differ, and the form receives String.Empty.
    ''' </summary>
    Private Sub OpenReportOptionsForm6(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton8.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143607719)) = False Then
                Dim n As New ReportOptionsForm6(String.Empty)
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenReportParametersForm(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton9.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143607773)) = False Then
                Dim n As New ReportParametersForm(String.Empty, Nothing, Nothing, False)
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenReportFilterForm(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton102.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143607798)) = False Then
                Dim n As New ReportFilterForm(String.Empty, Nothing, Nothing)
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenReportParametersForm5(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton112.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143607791)) = False Then
                Dim n As New ReportParametersForm5(String.Empty, Nothing, Nothing)
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenReportFilterForm10(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton122.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143607311)) = False Then
                Dim n As New ReportFilterForm10(String.Empty)
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenReportParametersForm7(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton132.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143607336)) = False Then
                Dim n As New ReportParametersForm7(String.Empty, Nothing, Nothing)
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ShowSecondaryWindow(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton142.ItemClick
        AppHost.AppHost.GetSecondaryWindow().Show(Me)
    End Sub
    ''' <summary>
    ''' ControlTypeName is a shared value that is assigned first and then passed to
    ''' OpenReportViewer2. It keeps this button's value after the call, so any other code that reads
    ''' it sees whichever mode button was clicked last.
    ''' </summary>
    Private Sub SetModeOneAndExport(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton15.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143607385)
        FormLauncher.OpenReportViewer2(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143607423)), DataAccess.ControlTypeName)
    End Sub
    ''' <summary>
    ''' Same sequence as SetModeOneAndExport: set ControlTypeName, then open the viewer with a
    ''' translated title. Only the two strings differ.
    ''' </summary>
    Private Sub SetModeTwoAndExport(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton162.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143607474)
        FormLauncher.OpenReportViewer2(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143607526)), DataAccess.ControlTypeName)
    End Sub
    Private Sub SetModeThreeAndExport(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton17.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143660880)
        FormLauncher.OpenReportViewer2(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143607087)), DataAccess.ControlTypeName)
    End Sub

    Private Sub SetModeFourAndExport(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton18.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143607200)
        FormLauncher.OpenReportViewer2(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143606787)), DataAccess.ControlTypeName)
    End Sub
    Private Sub SetModeFiveAndExport(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton192.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143606904)
        FormLauncher.OpenReportViewer2(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143606972)), DataAccess.ControlTypeName)
    End Sub
    Private Sub SetModeSixAndExport(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton202.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143661042)
        FormLauncher.OpenReportViewer2(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143607023)), DataAccess.ControlTypeName)
    End Sub
    Private Sub SetModeSevenAndExport(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton212.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143606594)
        FormLauncher.OpenReportViewer2(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143606773)), DataAccess.ControlTypeName)
    End Sub
    ''' <summary>
    ''' Shows the window with this form as owner, with no wait form or exception handling.
    ''' </summary>
    Private Sub ShowTertiaryWindow(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton22.ItemClick
        AppHost.AppHost.GetTertiaryWindow().Show(Me)
    End Sub
    ''' <summary>
    ''' Standard wait-form pattern; ReportFilterForm3 is built with its parameterless constructor.
    ''' </summary>
    Private Sub OpenReportFilterForm3(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton232.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144977741)) = False Then
                Dim n As New ReportFilterForm3
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' GridLookupForm, DataGridForm18, DataGridForm41, RecordsForm5 and DataEditForm all receive
    ''' the same two string keys and three True flags. A change to those arguments may need to be
    ''' repeated across these handlers.
    ''' </summary>
    Private Sub OpenGridLookupForm(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton24.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143382087)) = False Then
                Dim n As New GridLookupForm(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' The arguments match OpenGridLookupForm exactly; only the activation key and the form type
    ''' differ.
    ''' </summary>
    Private Sub OpenDataGridForm18(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton25.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143398000)) = False Then
                Dim n As New DataGridForm18(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Passes one Nothing fewer than DataGridForm18, matching this constructor's shorter parameter
    ''' list.
    ''' </summary>
    Private Sub OpenDataGridForm41(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton262.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143397537)) = False Then
                Dim n As New DataGridForm41(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Passes False as the fourth argument, as OpenReportParametersForm does.
    ''' </summary>
    Private Sub OpenReportFilterForm21(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton272.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144194846)) = False Then
                Dim n As New ReportFilterForm21(String.Empty, Nothing, Nothing, False)
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenDateRangeReportForm4(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton282.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144195302)) = False Then
                Dim n As New DateRangeReportForm4(String.Empty, Nothing, Nothing)
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' The print options form is built with String.Empty as its only argument.
    ''' </summary>
    Private Sub OpenPrintOptionsForm(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button257.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144959512)) = False Then
                Dim n As New PrintOptionsForm(String.Empty)
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Checks permission first. A denied feature 188 shows an error that ends with
    ''' AppHelper.AppInfo and then closes this form. Otherwise it asks a Yes/No/Cancel question and
    ''' only on Yes runs two script entries. Any exception is dropped.
    ''' </summary>
    Private Sub ConfirmExitAndSync(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton30.ItemClick
        Try
            If MainMenuHelper.IsFeatureAllowed(188, CallerVerifier.GetString2(-1144247508)) = False Then
                ' The message is a translated text, a fixed separator and AppHelper.AppInfo
                ' concatenated in that order. The title reuses the same translated caption as the
                ' refresh routines' error boxes.
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143451159)) + CallerVerifier.GetString2(-1143606308) + AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Closes this form, not a dialog. Exit Sub then stops before the question below is
                ' asked.
                Me.Close()
                Exit Sub
            End If

            ' The default button is Button2, so pressing Enter answers No. No and Cancel both fall
            ' through and do nothing.
            If (DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143609570)), TranslationModule.Translate(CallerVerifier.GetString2(-1143609299)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes) Then
                Dim sqlList As New List(Of String)
                ' Each entry is a fixed prefix with DataAccess.ExportFolderName appended. Both
                ' entries read that shared value at the moment of the click.
                sqlList.Add(CallerVerifier.GetString2(-1143606353) + DataAccess.ExportFolderName)
                sqlList.Add(CallerVerifier.GetString2(-1143606410) + DataAccess.ExportFolderName)
                ' Hands both entries, in list order, to RunScriptsWithProgressAndSql with this
                ' form as the first argument. What the remaining arguments select is decided
                ' inside that method.
                DataAccess2.RunScriptsWithProgressAndSql(Me, sqlList, 30, Nothing, 1, False, Nothing, String.Empty, Nothing, True, String.Empty)
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' DataEditForm gets an extra leading string key in front of the same arguments used by the
    ''' grid forms above.
    ''' </summary>
    Private Sub OpenDataEditForm(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button259.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144368698)) = False Then
                Dim n As New DataEditForm(CallerVerifier.GetString2(-1144025244), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Standard wait-form pattern; ReportOptionsForm5 receives String.Empty.
    ''' </summary>
    Private Sub OpenReportOptionsForm5(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton32.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143606049)) = False Then
                Dim n As New ReportOptionsForm5(String.Empty)
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the window directly with this form as owner; no wait form and no Try.
    ''' </summary>
    Private Sub ShowQuaternaryWindow(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button261.ItemClick
        AppHost.AppHost.GetQuaternaryWindow().Show(Me)
    End Sub
    ''' <summary>
    ''' Same constructor arguments as DataGridForm41, including the single trailing Nothing.
    ''' </summary>
    Private Sub OpenRecordsForm5(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button2622.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143606106)) = False Then
                Dim n As New RecordsForm5(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(n)
                n.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Passes Nothing for both extra arguments, leaving any defaults to OpenLookUpBrowser.
    ''' </summary>
    Private Sub ShowLookUpDialog2(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarButton35.ItemClick
        FormLauncher.OpenLookUpBrowser(Me, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' The key string is passed untranslated here, unlike the mode buttons, which pass their titles
    ''' through TranslationModule.
    ''' </summary>
    Private Sub ShowInfoDialog2(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button224.ItemClick
        FormLauncher.OpenStatementPreview(Me, String.Empty, CallerVerifier.GetString2(-1144219946), String.Empty)
    End Sub
    Private Sub ShowQuinaryWindow(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button225.ItemClick
        AppHost.AppHost.GetQuinaryWindow().Show(Me)
    End Sub
    ''' <summary>
    ''' Every numeric argument is 0 and the string is empty; how those values are treated is up to
    ''' ShowEditDialog.
    ''' </summary>
    Private Sub ShowOptionsDialog2(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button226.ItemClick
        FormLauncher.ShowEditDialog(Me, 0, 0, String.Empty, 0)
    End Sub
    ''' <summary>
    ''' Reuses ShowQuinaryWindow with Nothing arguments, so Button225 and Button227 show the same
    ''' window.
    ''' </summary>
    Private Sub ShowQuinaryWindowFromMenu(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button227.ItemClick
        ShowQuinaryWindow(Nothing, Nothing)
    End Sub
    Private Sub ShowListDialog(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button228.ItemClick
        FormLauncher.OpenListWindow(Me, Nothing, Nothing, String.Empty, True)
    End Sub
    Private Sub ShowLookUpEditDialog(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button229.ItemClick
        FormLauncher.OpenLookUpEdit(Me, Nothing)
    End Sub
    ''' <summary>
    ''' Calls FormLauncher.ShowWaitForm with this form; nothing else happens on this click.
    ''' </summary>
    Private Sub ShowLookUpForm(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button66.ItemClick
        FormLauncher.ShowWaitForm(Me)
    End Sub
    Private Sub ShowSettingsPanel(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button67.ItemClick
        ' Calls OpenReportViewer2 like the mode buttons, but passes String.Empty where they pass
        ' ControlTypeName and leaves ControlTypeName unchanged. The key is not translated.
        FormLauncher.OpenReportViewer2(Me, String.Empty, CallerVerifier.GetString2(-1144045123), String.Empty)
    End Sub
    Private Sub ShowDesignPanel(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button68.ItemClick
        ' Like ShowSettingsPanel, this passes an untranslated key between two empty strings.
        FormLauncher.ShowListPreview(Me, String.Empty, CallerVerifier.GetString2(-1143661735), String.Empty)
    End Sub
    Private Sub ShowMessagePanel(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button69.ItemClick
        FormLauncher.OpenReportPreview(Me, String.Empty, CallerVerifier.GetString2(-1143509427), String.Empty)
    End Sub
    ''' <summary>
    ''' Runs the refresh directly inside the click handler, so the handler does not return until
    ''' every row and file has been handled or the run stops.
    ''' </summary>
    Private Sub RunPrimaryAction(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button70.ItemClick
        RefreshRecordsFromDatabase()
    End Sub
    ''' <summary>
    ''' Same as RunPrimaryAction, but runs the single-Open variant.
    ''' </summary>
    Private Sub RunSecondaryAction(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button71.ItemClick
        RefreshRecordsFromDatabaseAlt()
    End Sub
End Class
