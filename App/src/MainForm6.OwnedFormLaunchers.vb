' Opens secondary windows when bar items on the main host form are clicked. Most handlers follow
' one pattern: show the DevExpress wait form, then call FormLauncher.ActivateOwnedForm with this
' form and a key from CallerVerifier.GetString2. If that returns False, the handler constructs the
' window, registers it with AddOwnedForm and shows it non-modally, and a Finally block closes the
' wait form. Other handlers show windows obtained from AppHost.AppHost with this form as owner,
' hand the whole job to FormLauncher or DataAccess2 helpers, or forward to handlers defined in
' other parts of the class. Two handlers first check RemoteSync or DataAccess state and show a
' translated error instead of opening anything.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.Net.Mail
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.Tabbed


Partial Public NotInheritable Class AppHost
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' There is no wait form and no Try block here, so an exception from ActivateOwnedForm, the
    ''' constructor or Show leaves the click event unhandled.
    ''' </summary>
    Private Sub OpenSettingsForm5(sender As Object, e As ItemClickEventArgs) Handles Button01.ItemClick
        ' A True result skips construction entirely. Only a False result builds a new
        ' SettingsForm5, so whether a second click yields a second window depends on what
        ' ActivateOwnedForm reports for this key.
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144882334)) Then
            Dim form = New SettingsForm5(CallerVerifier.GetString2(-1143157052), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
            ' AddOwnedForm makes this form the owner, so the new window stays above it and is
            ' minimized and closed with it. The window also joins this form's OwnedForms, which
            ' ActivateOwnedForm can reach through the Me argument it receives.
            AddOwnedForm(form)
            ' Show is non-modal, so the handler returns at once and the host form stays usable
            ' while the new window is open.
            form.Show()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same check-then-create pattern with a parameterless constructor and no wait form.
    ''' </summary>
    Private Sub OpenLookUpValueForm(sender As Object, e As ItemClickEventArgs) Handles Button02.ItemClick
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143157676)) Then
            Dim form = New LookUpValueForm()
            AddOwnedForm(form)
            form.Show()
        End If
    End Sub

    ''' <summary>
    ''' The only wait-form handler that checks a remote-sync flag before doing anything else.
    ''' </summary>
    Private Sub OpenLargeForm(sender As Object, e As ItemClickEventArgs) Handles Button032.ItemClick
        Try
            ' The check runs before ShowForm, so a refused open never shows the wait form. The
            ' Return still passes through Finally, where CloseForm(False) does no harm because
            ' False tells DevExpress not to throw when no splash form is open.
            If RemoteSync.IsDisabled Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143169676)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                Return
            End If

            ' The arguments are owner Me, form type WaitForm, fade in, fade out, and False for
            ' throwExceptionIfAlreadyOpened. A wait form already open from another handler
            ' therefore does not raise an exception here.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143174576)) Then
                ' The arguments are identical to those RecordGridForm54 receives in
                ' OpenRecordGridForm54: 1024 and 728, two empty strings, nine True flags and a
                ' final empty string.
                Dim form = New SelectionForm4(1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, String.Empty)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch ex As Exception
            ' The wait form is closed before the message box, so the error is not shown while the
            ' splash window is still up. Finally then calls CloseForm again, and its False
            ' argument keeps that second call from throwing.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            ' The exception text is shown under the host form's caption and is not rethrown, so
            ' the click event ends normally after the user dismisses the box.
            XtraMessageBox.Show(ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow as OpenLargeForm, including the message box on failure, but has no
    ''' RemoteSync gate.
    ''' </summary>
    Private Sub OpenRecordGridForm54(sender As Object, e As ItemClickEventArgs) Handles Button05.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Each handler passes its own GetString2 key here. The key is the only thing that
            ' tells ActivateOwnedForm which window this item corresponds to.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143128424)) Then
                Dim form = New RecordGridForm54(1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, String.Empty)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Like OpenSettingsForm5, this handler has no wait form and no Try block.
    ''' </summary>
    Private Sub OpenRecordEditorForm17(sender As Object, e As ItemClickEventArgs) Handles Button07.ItemClick
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143168393)) Then
            ' RecordEditorForm17 and RecordEditorForm11 get the same seven-argument list. The
            ' GetString2 values -1144101327 and -1144004860 are the same pair passed to most forms
            ' in this class.
            Dim form = New RecordEditorForm17(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
            AddOwnedForm(form)
            form.Show()
        End If
    End Sub

    ''' <summary>
    ''' Differs from OpenRecordEditorForm17 only in its key and the form type it constructs.
    ''' </summary>
    Private Sub OpenRecordEditorForm11(sender As Object, e As ItemClickEventArgs) Handles Button082.ItemClick
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143153847)) Then
            Dim form = New RecordEditorForm11(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
            AddOwnedForm(form)
            form.Show()
        End If
    End Sub

    ''' <summary>
    ''' Uses the check-then-create pattern with no wait form and no exception handling.
    ''' </summary>
    Private Sub OpenEntryEditForm3(sender As Object, e As ItemClickEventArgs) Handles Button09.ItemClick
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143168637)) Then
            Dim form = New EntryEditForm3()
            AddOwnedForm(form)
            form.Show()
        End If
    End Sub

    ''' <summary>
    ''' There is no ActivateOwnedForm check, so every click builds and shows another
    ''' DataTransferForm2. Each copy is owned by this form and closes with it.
    ''' </summary>
    Private Sub OpenDataTransferForm2(sender As Object, e As ItemClickEventArgs) Handles Button11.ItemClick
        Dim form = New DataTransferForm2()
        AddOwnedForm(form)
        form.Show()
    End Sub

    ''' <summary>
    ''' Uses the wait-form pattern with the same message-box Catch as OpenLargeForm.
    ''' </summary>
    Private Sub OpenDocumentEditorForm(sender As Object, e As ItemClickEventArgs) Handles Button12.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207347)) Then
                ' Most slots get Nothing, empty strings, -1 or 0. Only the True flag and the
                ' shared GetString2(-1144101327) value carry content.
                Dim form = New DocumentEditorForm(Nothing, String.Empty, -1, True, Nothing, String.Empty, String.Empty, CallerVerifier.GetString2(-1144101327), 0, String.Empty)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenReportForm2(sender As Object, e As ItemClickEventArgs) Handles Button142.ItemClick
        ' The Catch here has no body, so an exception while opening produces no message, unlike
        ' OpenLargeForm. Finally still closes the wait form.
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143662725)) Then
                ' The window built for this item is a PriceUpdateForm, looked up under key
                ' -1143662725.
                Dim form = New PriceUpdateForm()
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenEntryGridForm2(sender As Object, e As ItemClickEventArgs) Handles Button15.ItemClick
        ' Uses the wait-form pattern with the bodiless Catch, like OpenReportForm2.
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144201322)) Then
                ' The first argument is GetString2(-1144201412), the value RecordGridForm50 also
                ' receives, instead of -1144101327. The trailing two Nothing values make this an
                ' eight-argument list.
                Dim form = New EntryGridForm2(CallerVerifier.GetString2(-1144201412), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenRecordGridForm50(sender As Object, e As ItemClickEventArgs) Handles Button162.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144224250)) Then
                ' Takes the same argument list as EntryGridForm2 in OpenEntryGridForm2, but is
                ' checked under its own key.
                Dim form = New RecordGridForm50(CallerVerifier.GetString2(-1144201412), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenInventoryGridForm(sender As Object, e As ItemClickEventArgs) Handles Button18.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144224060)) Then
                ' The first argument, GetString2(-1144202982), is not passed to any other form in
                ' this class.
                Dim form = New InventoryGridForm(CallerVerifier.GetString2(-1144202982), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' OpenProductListForm uses the same key (-1144213632) and the same RecordGridForm17
    ''' constructor call. The two items therefore behave identically, and which one created the
    ''' window makes no difference to ActivateOwnedForm.
    ''' </summary>
    Private Sub OpenProductForm(sender As Object, e As ItemClickEventArgs) Handles Button192.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144213632)) Then
                Dim form = New RecordGridForm17(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' The window returned by AppHost is shown with this form as owner. No ActivateOwnedForm check
    ''' is made; when the window GetMainWindow returns is already visible it is brought forward.
    ''' </summary>
    Private Sub ShowExternalMainWindow(sender As Object, e As ItemClickEventArgs) Handles Button464.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' GetMainWindow is called once for the visibility test and again for Activate or Show.
            ' The result is not held in a local, so each step acts on whatever that call returns.
            If AppHost.AppHost.GetMainWindow().Visible Then
                AppHost.AppHost.GetMainWindow().Activate()
            Else
                ' Show(Me) sets this form as owner at display time. That is the same ownership
                ' AddOwnedForm gives the windows built by the launcher handlers.
                AppHost.AppHost.GetMainWindow().Show(Me)
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ShowExternalSecondaryWindow(sender As Object, e As ItemClickEventArgs) Handles Button222.ItemClick
        ' There is no visibility test here, unlike ShowExternalMainWindow. Show(Me) runs on every
        ' click, and any exception it raises is dropped by the bodiless Catch.
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            AppHost.AppHost.GetSecondaryWindow().Show(Me)
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenGridEditForm6(sender As Object, e As ItemClickEventArgs) Handles Button24.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Uses the standard wait-form pattern. GridEditForm6 takes the seven-argument list
            ' without the trailing Nothing that the grid forms receive.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144675763)) Then
                Dim form = New GridEditForm6(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RunCommandOne(sender As Object, e As ItemClickEventArgs) Handles Button469.ItemClick
        ' Hands the whole job to FormLauncher.ShowExportPreview, passing the host form and one
        ' looked-up string between two empty strings. This handler has no wait form and no Try
        ' block of its own.
        FormLauncher.ShowExportPreview(Me, String.Empty, CallerVerifier.GetString2(-1144216039), String.Empty)
    End Sub


    Private Sub OpenReportFilterForm7(sender As Object, e As ItemClickEventArgs) Handles Button262.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Uses the standard wait-form pattern with the bodiless Catch.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1145002347)) Then
                ' Receives only an empty string and two Nothing values, none of the shared
                ' GetString2 values.
                Dim form = New ReportFilterForm7(String.Empty, Nothing, Nothing)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenProductListForm(sender As Object, e As ItemClickEventArgs) Handles Button471.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Repeats OpenProductForm exactly, with the same key and constructor arguments, so
            ' both bar items reach the same RecordGridForm17 entry.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144213632)) Then
                Dim form = New RecordGridForm17(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ApplySearchLookUp(sender As Object, e As ItemClickEventArgs) Handles Button282.ItemClick
        ' Passes the host form and two Nothing values to FormLauncher.OpenRepositoryLookUp. The
        ' helper decides what opens, and no wait form is shown.
        FormLauncher.OpenRepositoryLookUp(Me, Nothing, Nothing)
    End Sub

    Private Sub RunPrimaryAction2(sender As Object, e As ItemClickEventArgs) Handles Button292.ItemClick
        ' Calls FormLauncher.OpenReportTemplateAlt with the same argument shape as RunCommandOne,
        ' using a different looked-up string.
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, CallerVerifier.GetString2(-1144199564), String.Empty)
    End Sub

    Private Sub RunSecondaryAction2(sender As Object, e As ItemClickEventArgs) Handles Button30.ItemClick
        ' RunTertiaryAction makes this exact call with the same key (-1143678453), so Button30 and
        ' Button31 give the same result.
        FormLauncher.OpenReportList(Me, String.Empty, CallerVerifier.GetString2(-1143678453), String.Empty)
    End Sub

    Private Sub RunTertiaryAction(sender As Object, e As ItemClickEventArgs) Handles Button31.ItemClick
        ' Identical to RunSecondaryAction2.
        FormLauncher.OpenReportList(Me, String.Empty, CallerVerifier.GetString2(-1143678453), String.Empty)
    End Sub

    Private Sub OpenReportFilterForm14(sender As Object, e As ItemClickEventArgs) Handles Button32.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Uses the standard wait-form pattern with a parameterless constructor.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144918956)) Then
                Dim form = New ReportFilterForm14()
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenReportOptionsForm2(sender As Object, e As ItemClickEventArgs) Handles Button342.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Uses the standard wait-form pattern with a parameterless constructor, under key
            ' -1144922006.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144922006)) Then
                Dim form = New ReportOptionsForm2()
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenRecordGridForm8(sender As Object, e As ItemClickEventArgs) Handles Button35.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144221636)) Then
                ' Uses the eight-argument grid list with the shared GetString2 values and two
                ' trailing Nothing values.
                Dim form = New RecordGridForm8(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenRecordListForm13(sender As Object, e As ItemClickEventArgs) Handles Button106.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144221453)) Then
                ' Uses the seven-argument list with the shared GetString2 values.
                Dim form = New RecordListForm13(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ShowLookUpDialogA(sender As Object, e As ItemClickEventArgs) Handles Button107.ItemClick
        ' The second and fifth arguments go through TranslationModule.Translate, while the third
        ' and fourth GetString2 values are passed raw. The 350 and 600 are shared by all three
        ' lookup dialogs, and only the final integer differs: 83 here, 70 in B and 85 in C.
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143618924)), CallerVerifier.GetString2(-1144221822), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143618983)), Nothing, 350, 600, String.Empty, Nothing, 83)
    End Sub

    Private Sub ShowLookUpDialogB(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem12.ItemClick
        ' Has the same shape as ShowLookUpDialogA, with its own strings and a final integer of 70.
        ' DataAccess2 does all the work, and there is no wait form or Try block.
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144218450)), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144223720)), Nothing, 350, 600, String.Empty, Nothing, 70)
    End Sub

    Private Sub OpenRecordsForm4(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem13.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Uses the standard wait-form pattern under key -1144221120.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144221120)) Then
                Dim form = New RecordsForm4(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ApplyLookUpFilter(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem14.ItemClick
        ' Passes the host form and two Nothing values to FormLauncher.OpenLookUpPopup, mirroring
        ' ApplySearchLookUp's call shape.
        FormLauncher.OpenLookUpPopup(Me, Nothing, Nothing)
    End Sub

    Private Sub RunQuaternaryAction(sender As Object, e As ItemClickEventArgs) Handles Button111.ItemClick
        ' Calls FormLauncher.OpenDocumentPreview with the same empty-string, key, empty-string
        ' shape as the other FormLauncher report calls.
        FormLauncher.OpenDocumentPreview(Me, String.Empty, CallerVerifier.GetString2(-1143619012), String.Empty)
    End Sub

    Private Sub OpenRecordGridForm6(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem16.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143618581)) Then
                ' Uses the eight-argument grid list with two trailing Nothing values.
                Dim form = New RecordGridForm6(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenRecordGridForm59(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem17.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143618567)) Then
                ' Uses the seven-argument list with a single trailing Nothing.
                Dim form = New RecordGridForm59(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ShowLookUpDialogC(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem18.ItemClick
        ' Like ShowLookUpDialogA, but with a final integer of 85 and its own translated and raw
        ' strings.
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143618623)), CallerVerifier.GetString2(-1144256192), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143618678)), Nothing, 350, 600, String.Empty, Nothing, 85)
    End Sub

    Private Sub OpenDataGridForm37(sender As Object, e As ItemClickEventArgs) Handles Button115.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143618719)) Then
                ' Takes ten arguments: an extra empty string after the first, two trailing Nothing
                ' values and a final 0.
                Dim form = New DataGridForm37(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing, 0)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenCurrentChildForm(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem20.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143618745)) Then
                ' GetChildForm is called separately for AddOwnedForm and for Show, so ownership
                ' and display each apply to that call's result. Failures get the message-box
                ' Catch, unlike most handlers here.
                AddOwnedForm(AppHost.AppHost.GetChildForm())
                AppHost.AppHost.GetChildForm().Show()
            End If
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ShowExternalWindowOne(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem21.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Shows the window from GetWindowOne with this form as owner on every click. There is
            ' no visibility check, and any exception is dropped by the bodiless Catch.
            AppHost.AppHost.GetWindowOne().Show(Me)
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ShowExternalWindowTwo(sender As Object, e As ItemClickEventArgs) Handles Button118.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Same as ShowExternalWindowOne, but for the window GetWindowTwo returns.
            AppHost.AppHost.GetWindowTwo().Show(Me)
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenConfiguredForm(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem23.ItemClick
        Try
            ' Local mode gates the whole open. Outside it the wait form is never shown, and a
            ' translated error appears with caption key -1144101147, the same caption
            ' OpenLargeForm uses when RemoteSync refuses.
            If DataAccess.IsLocalMode Then
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144877524)) Then
                    ' RecordGridForm61 takes an extra leading GetString2(-1144272283) before the
                    ' shared -1144101327 and -1144004860 values.
                    Dim form = New RecordGridForm61(CallerVerifier.GetString2(-1144272283), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                    AddOwnedForm(form)
                    form.Show()
                End If
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143618781)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' Reached only from the local-mode branch or from Translate or the message box in the
            ' other branch. Finally's CloseForm(False) tolerates the case where no wait form was
            ' ever shown.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(ex.Message, Me.Text, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' This handler has no wait form and no Try block. An exception from GetWindowThree or Show
    ''' goes to the caller instead of being caught as in the other external-window handlers.
    ''' </summary>
    Private Sub ShowExternalWindowThree(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem24.ItemClick
        ' Because there is no wait form here, nothing needs closing, and the owner is set through
        ' Show(Me) on each click.
        AppHost.AppHost.GetWindowThree().Show(Me)
    End Sub

    Private Sub OpenAddressForm(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem25.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' OpenAddressListForm checks the same key (-1144873755) and builds the same
            ' ItemGridForm with the same arguments, so the two items are interchangeable.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144873755)) Then
                ' Takes nine arguments, with an extra empty string in the third slot and two
                ' trailing Nothing values.
                Dim form = New ItemGridForm(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenAddressListForm(sender As Object, e As ItemClickEventArgs) Handles Button1222.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Identical to OpenAddressForm in key, form type and arguments.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144873755)) Then
                Dim form = New ItemGridForm(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(form)
                form.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ForwardFirstHandler(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem27.ItemClick
        ' Passes Nothing for both sender and e. If OpenLedgerForm is changed to read either
        ' argument, it will receive Nothing when called from here.
        OpenLedgerForm(Nothing, Nothing)
    End Sub

    Private Sub ForwardSecondHandler(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem28.ItemClick
        ' Forwards with Nothing arguments, so OpenGridEditForm4Full must keep working without a
        ' sender or event args.
        OpenGridEditForm4Full(Nothing, Nothing)
    End Sub

    Private Sub ForwardThirdHandler(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem29.ItemClick
        ' Same forwarding rule: OpenChartDesigner is invoked with Nothing for sender and e.
        OpenChartDesigner(Nothing, Nothing)
    End Sub

    Private Sub ForwardFourthHandler(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem30.ItemClick
        ' Same forwarding rule: OpenGridDesigner receives Nothing for both arguments when reached
        ' through this item.
        OpenGridDesigner(Nothing, Nothing)
    End Sub


End Class
