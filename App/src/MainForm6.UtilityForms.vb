' Handles clicks on the main window's bar items by opening child windows, most of them owned by
' this form. Most handlers follow one sequence: show the DevExpress wait form, call
' FormLauncher.ActivateOwnedForm with a key string, and only when it returns False build the
' window, register it with AddOwnedForm and show it; a Finally block then closes the wait form.
' Other handlers show a form returned by AppHost.AppHost with Show(Me), pass the work to
' FormLauncher, DataAccess2 or DataImporter, or forward to another handler with Nothing arguments.
' Most handlers catch exceptions and discard them, so a failed open ends without a message. The
' Shown handler displays a message stored in the settings registry key once and then clears it.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports Microsoft.Win32

Partial Public NotInheritable Class AppHost
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the form from AppHost.AppHost.covj only when MainMenuHelper.SentinelValue equals
    ''' exactly 784512; any other value, such as 0, shows an error box instead. The result is cast
    ''' to Form before Show(Me), so the window gets this form as its owner.
    ''' </summary>
    Private Sub OpenLicensedUtility(sender As Object, e As ItemClickEventArgs) Handles Button594.ItemClick
        Try
            If MainMenuHelper.SentinelValue = 784512 Then
                ' The final False tells ShowForm not to throw if a wait form is already open,
                ' since many handlers here open the same WaitForm.
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                CType(AppHost.AppHost.covj(), Form).Show(Me)
                ' Closes the wait form once the window is up. The Finally call repeats this
                ' without effect, because CloseForm(False) does not throw when no wait form is
                ' open.
                SplashScreenManager.CloseForm(False)
            Else
                ' Both the message text and the caption pass through TranslationModule.Translate
                ' before they are shown.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143481869)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
        Finally
            ' Runs on every path, including the error branch where no wait form was opened. A
            ' failure after ShowForm therefore does not leave the wait form on screen.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the coqy form, owned by this window, behind a wait form. There is no ActivateOwnedForm
    ''' check, so whether a second click reuses the window depends on what coqy returns.
    ''' </summary>
    Private Sub OpenUtilityForm1(sender As Object, e As ItemClickEventArgs) Handles Button595.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            AppHost.AppHost.coqy().Show(Me)
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    ''' <summary>
    ''' Has no Try and no wait form, so an exception from coqx or Show propagates out of this
    ''' handler.
    ''' </summary>
    Private Sub OpenUtilityForm2(sender As Object, e As ItemClickEventArgs) Handles Button596.ItemClick
        AppHost.AppHost.coqx().Show(Me)
    End Sub

    ''' <summary>
    ''' Same shape as OpenUtilityForm2, for the coqz form.
    ''' </summary>
    Private Sub OpenUtilityForm3(sender As Object, e As ItemClickEventArgs) Handles Button597.ItemClick
        AppHost.AppHost.coqz().Show(Me)
    End Sub

    ''' <summary>
    ''' A new ReportFilterForm23 is built only when ActivateOwnedForm(Me, key) returns False. When
    ''' it returns True, this handler creates nothing.
    ''' </summary>
    Private Sub OpenReportFilter(sender As Object, e As ItemClickEventArgs) Handles Button598.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144961907)) = False Then

                Dim filterForm As New ReportFilterForm23(String.Empty, Nothing, Nothing)
                ' AddOwnedForm before Show makes the window owned by this form, so it stays above
                ' it and is minimized and closed with it.
                AddOwnedForm(filterForm)
                filterForm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    ''' <summary>
    ''' Follows the same check-then-create sequence as OpenReportFilter, for a ReportParameterForm
    ''' built from an empty string and two Nothing arguments.
    ''' </summary>
    Private Sub OpenReportParameters(sender As Object, e As ItemClickEventArgs) Handles Button599.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143617007)) = False Then

                Dim parameterForm As New ReportParameterForm(String.Empty, Nothing, Nothing)
                AddOwnedForm(parameterForm)
                parameterForm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    ''' <summary>
    ''' RecordsForm11 gets the same nine arguments that LookupGridForm4 receives in OpenLookupGrid.
    ''' Only the ActivateOwnedForm key differs between the two handlers.
    ''' </summary>
    Private Sub OpenRecordsList(sender As Object, e As ItemClickEventArgs) Handles Button600.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207758)) = False Then

                Dim recordsForm As New RecordsForm11(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(recordsForm)
                recordsForm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    ''' <summary>
    ''' Delegates entirely to DataImporter.ShowDetailForm, with no owner argument, no wait form and
    ''' no Try.
    ''' </summary>
    Private Sub ShowDetail(sender As Object, e As ItemClickEventArgs) Handles Button601.ItemClick
        DataImporter.ShowDetailForm(CallerVerifier.GetString2(-1144099316), String.Empty)
    End Sub

    ''' <summary>
    ''' Forwards to OpenBbaDialog3 with Nothing for sender and e, so this item works only as long as
    ''' that handler reads neither argument.
    ''' </summary>
    Private Sub OpenBbaDialog4(sender As Object, e As ItemClickEventArgs) Handles Button602.ItemClick
        OpenBbaDialog3(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Passes the string from GetString2 straight to Process.Start. With no Try here, an exception
    ''' from Process.Start leaves this click handler.
    ''' </summary>
    Private Sub OpenExternalLink(sender As Object, e As ItemClickEventArgs) Handles SubItem146.ItemClick
        System.Diagnostics.Process.Start(CallerVerifier.GetString2(-1144167691))
    End Sub


    ''' <summary>
    ''' Shows the cosg form owned by this window, with no wait form. Any exception is caught and
    ''' dropped.
    ''' </summary>
    Private Sub OpenUtilityForm4(sender As Object, e As ItemClickEventArgs) Handles Button603.ItemClick
        Try
            AppHost.AppHost.cosg().Show(Me)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as OpenUtilityForm4, for the coqi form.
    ''' </summary>
    Private Sub OpenUtilityForm5(sender As Object, e As ItemClickEventArgs) Handles Button604.ItemClick
        Try
            AppHost.AppHost.coqi().Show(Me)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the wait-form and ActivateOwnedForm sequence. LookupGridForm4 takes the same arguments
    ''' as RecordsForm11 in OpenRecordsList.
    ''' </summary>
    Private Sub OpenLookupGrid(sender As Object, e As ItemClickEventArgs) Handles SubItem147.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144901695)) = False Then

                Dim lookupForm As New LookupGridForm4(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(lookupForm)
                lookupForm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as OpenUtilityForm4, for the cotm form.
    ''' </summary>
    Private Sub OpenUtilityForm6(sender As Object, e As ItemClickEventArgs) Handles Button605.ItemClick
        Try
            AppHost.AppHost.cotm().Show(Me)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens an SftpTransferForm constructed with False, with no wait form, and only when
    ''' ActivateOwnedForm returns False. OpenSftpTransferAlt calls this with Nothing arguments,
    ''' which works because neither argument is read here.
    ''' </summary>
    Private Sub OpenSftpTransfer(sender As Object, e As ItemClickEventArgs) Handles Button606.ItemClick
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144384364)) = False Then

                Dim transferForm As New SftpTransferForm(False)
                AddOwnedForm(transferForm)
                transferForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' DataEntryForm4 is built with the number 3 and two empty strings. Apart from that, this
    ''' handler follows the usual wait-form and ActivateOwnedForm sequence.
    ''' </summary>
    Private Sub OpenDataEntry(sender As Object, e As ItemClickEventArgs) Handles SubItem148.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143594489)) = False Then

                Dim entryForm As New DataEntryForm4(3, String.Empty, String.Empty)
                AddOwnedForm(entryForm)
                entryForm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the window is first shown, and again whenever ExportReportItem calls it with
    ''' Nothing for both arguments; neither argument is read.
    ''' </summary>
    Private Sub ExportReport(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            ' The registry check is skipped unless LicenseManager.Edition is above zero.
            If LicenseManager.Edition > 0 Then
                ' GetValue returns the String.Empty default when the named value is missing, so a
                ' missing value and an empty value both skip the message.
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144332188), String.Empty) <> String.Empty Then
                    ' Stores a fixed prefix joined to the registry value in the shared
                    ' DataAccess.ControlTypeName, which keeps that text after this handler
                    ' returns. The registry value is read a second time for this.
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143616516) & DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144332188), String.Empty)
                    Dim messageWindow As New MessageForm(DataAccess.ControlTypeName)
                    AddOwnedForm(messageWindow)
                    ' ShowDialog blocks until the message window closes, so the value below is
                    ' cleared only after the user dismisses the message.
                    messageWindow.ShowDialog()
                    ' Clearing the value makes the message appear once: the next Shown event or
                    ' ExportReportItem click reads an empty value and skips it. If any earlier
                    ' step throws, this line does not run, the exception is dropped, and the
                    ' message appears again next time.
                    DataAccess.SettingsKey.SetValue(CallerVerifier.GetString2(-1144332188), String.Empty, RegistryValueKind.String)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as OpenUtilityForm4, for the covq form.
    ''' </summary>
    Private Sub OpenUtilityForm7(sender As Object, e As ItemClickEventArgs) Handles Button607.ItemClick
        Try
            AppHost.AppHost.covq().Show(Me)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reaches OpenSftpTransfer, which ignores its arguments, so passing Nothing has no effect on
    ''' the result.
    ''' </summary>
    Private Sub OpenSftpTransferAlt(sender As Object, e As ItemClickEventArgs) Handles SubItem150.ItemClick
        OpenSftpTransfer(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Shows the coql form, owned by this window, behind a wait form, with no ActivateOwnedForm
    ''' check.
    ''' </summary>
    Private Sub OpenUtilityForm8(sender As Object, e As ItemClickEventArgs) Handles Button608.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            AppHost.AppHost.coql().Show(Me)
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the cosi form owned by this form. Button613 opens the same form through
    ''' OpenUtilityForm10.
    ''' </summary>
    Private Sub OpenUtilityForm9(sender As Object, e As ItemClickEventArgs) Handles Button609.ItemClick
        Try
            AppHost.AppHost.cosi().Show(Me)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Hands all setup to DataAccess2.OpenLookUpChildForm. Here the second and fifth string
    ''' arguments are translated first, while the other OpenCatalog handlers pass untranslated
    ''' strings. Every OpenCatalog call shares 350, 600 and the same fourth string; the last number,
    ''' 90 here, varies.
    ''' </summary>
    Private Sub OpenCatalog1(sender As Object, e As ItemClickEventArgs) Handles Button610.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143616757)), CallerVerifier.GetString2(-1144673097), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143603534)), Nothing, 350, 600, String.Empty, Nothing, 90)
    End Sub
    ''' <summary>
    ''' RecordGridForm2 takes eight arguments: the same two strings and three True flags used by the
    ''' other grid windows here, plus two Nothing values.
    ''' </summary>
    Private Sub OpenRecordGrid(sender As Object, e As ItemClickEventArgs) Handles Button611.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144673441)) = False Then

                Dim gridForm As New RecordGridForm2(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(gridForm)
                gridForm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence and constructor arguments as OpenRecordGrid, for DataGridForm11 under its own
    ''' key.
    ''' </summary>
    Private Sub OpenDataGrid(sender As Object, e As ItemClickEventArgs) Handles Button612.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143604540)) = False Then

                Dim gridForm As New DataGridForm11(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(gridForm)
                gridForm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the same cosi form as OpenUtilityForm9 but without a Try, so an exception here is not
    ''' caught in this method.
    ''' </summary>
    Private Sub OpenUtilityForm10(sender As Object, e As ItemClickEventArgs) Handles Button613.ItemClick
        AppHost.AppHost.cosi().Show(Me)
    End Sub

    ''' <summary>
    ''' Registers and shows the cove form through two separate calls. This relies on cove returning
    ''' the same instance both times; otherwise the owned form and the shown form would differ.
    ''' Show() takes no owner because AddOwnedForm has already set it.
    ''' </summary>
    Private Sub OpenUtilityForm11(sender As Object, e As ItemClickEventArgs) Handles Button36.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143616746)) = False Then
                AddOwnedForm(AppHost.AppHost.cove())
                AppHost.AppHost.cove().Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to FormLauncher.OpenReportTemplate with one key string between two empty strings.
    ''' OpenReportTemplateAltItem passes the same arguments to OpenReportTemplateAlt.
    ''' </summary>
    Private Sub OpenReportTemplateItem(sender As Object, e As ItemClickEventArgs) Handles Button37.ItemClick
        FormLauncher.OpenReportTemplate(Me, String.Empty, CallerVerifier.GetString2(-1144199564), String.Empty)
    End Sub

    ''' <summary>
    ''' DataRebuildForm has a parameterless constructor; otherwise this handler follows the usual
    ''' check-then-create sequence.
    ''' </summary>
    Private Sub OpenDataRebuild(sender As Object, e As ItemClickEventArgs) Handles Button38.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143673164)) = False Then

                Dim rebuildForm As New DataRebuildForm
                AddOwnedForm(rebuildForm)
                rebuildForm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Passes the same untranslated string as both the second and fifth arguments, with 238 as the
    ''' last argument. OpenCatalog3 and OpenCatalog5 share that 238.
    ''' </summary>
    Private Sub OpenCatalog2(sender As Object, e As ItemClickEventArgs) Handles Button39.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, CallerVerifier.GetString2(-1144843591), CallerVerifier.GetString2(-1144609794), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144843591), Nothing, 350, 600, String.Empty, Nothing, 238)
    End Sub
    ''' <summary>
    ''' Same sequence and constructor arguments as OpenRecordGrid, for GridEditorForm7.
    ''' </summary>
    Private Sub OpenGridEditor2(sender As Object, e As ItemClickEventArgs) Handles Button40.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144852891)) = False Then

                Dim editorForm As New GridEditorForm7(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(editorForm)
                editorForm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Same shape as OpenCatalog2, with its own pair of strings.
    ''' </summary>
    Private Sub OpenCatalog3(sender As Object, e As ItemClickEventArgs) Handles Button41.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, CallerVerifier.GetString2(-1144843632), CallerVerifier.GetString2(-1144609874), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144843632), Nothing, 350, 600, String.Empty, Nothing, 238)
    End Sub
    ''' <summary>
    ''' Forwards to FormLauncher.OpenLookUpForm2 with Nothing for both trailing arguments, and with
    ''' no wait form or Try.
    ''' </summary>
    Private Sub OpenLookUpItem(sender As Object, e As ItemClickEventArgs) Handles Button42.ItemClick
        FormLauncher.OpenLookUpForm2(Me, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Delegates to FormLauncher.OpenGridForm with one key string between two empty strings.
    ''' </summary>
    Private Sub OpenGridFormItem(sender As Object, e As ItemClickEventArgs) Handles Button43.ItemClick
        FormLauncher.OpenGridForm(Me, String.Empty, CallerVerifier.GetString2(-1143616266), String.Empty)
    End Sub
    ''' <summary>
    ''' MaintenanceForm takes the same eight arguments as RecordGridForm2 and opens only when
    ''' ActivateOwnedForm returns False.
    ''' </summary>
    Private Sub OpenMaintenance(sender As Object, e As ItemClickEventArgs) Handles Button44.ItemClick

        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144678402)) = False Then

                Dim maintenanceWindow As New MaintenanceForm(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(maintenanceWindow)
                maintenanceWindow.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Forwards to OpenFirstEditor with Nothing arguments. The next two handlers do the same for
    ''' OpenSecondEditor and OpenStockEditor.
    ''' </summary>
    Private Sub OpenFirstEditorItem(sender As Object, e As ItemClickEventArgs) Handles Button45.ItemClick
        OpenFirstEditor(Nothing, Nothing)
    End Sub

    Private Sub OpenSecondEditorItem(sender As Object, e As ItemClickEventArgs) Handles Button46.ItemClick
        OpenSecondEditor(Nothing, Nothing)
    End Sub

    Private Sub OpenStockEditorItem(sender As Object, e As ItemClickEventArgs) Handles Button47.ItemClick
        OpenStockEditor(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Delegates to FormLauncher.OpenRepositoryLookUp with Nothing for both trailing arguments.
    ''' </summary>
    Private Sub OpenRepositoryLookUpItem(sender As Object, e As ItemClickEventArgs) Handles Button48.ItemClick
        FormLauncher.OpenRepositoryLookUp(Me, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Same arguments as OpenReportTemplateItem, sent to OpenReportTemplateAlt instead.
    ''' </summary>
    Private Sub OpenReportTemplateAltItem(sender As Object, e As ItemClickEventArgs) Handles Button49.ItemClick
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, CallerVerifier.GetString2(-1144199564), String.Empty)
    End Sub

    ''' <summary>
    ''' Unlike OpenCatalog2, 3 and 5, the second and fifth strings differ here, and the last
    ''' argument is 70. Button52 reaches this same call through OpenCatalog4Alt.
    ''' </summary>
    Private Sub OpenCatalog4(sender As Object, e As ItemClickEventArgs) Handles Button50.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, CallerVerifier.GetString2(-1143616297), CallerVerifier.GetString2(-1144409514), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1143616388), Nothing, 350, 600, String.Empty, Nothing, 70)
    End Sub


    Private Sub OpenInventoryDocumentItem(sender As Object, e As ItemClickEventArgs) Handles Button51.ItemClick
        ' Passes Nothing for both arguments, so OpenBrowseGridForm must not read sender or e.
        OpenBrowseGridForm(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Reuses OpenCatalog4, which reads neither argument, so Nothing is enough here.
    ''' </summary>
    Private Sub OpenCatalog4Alt(sender As Object, e As ItemClickEventArgs) Handles Button52.ItemClick
        OpenCatalog4(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Constructs MainForm9 with no arguments and shows it as an owned window when
    ''' ActivateOwnedForm returns False.
    ''' </summary>
    Private Sub OpenMainForm9(sender As Object, e As ItemClickEventArgs) Handles Button53.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143617658)) = False Then
                Dim mainWindow As New MainForm9
                AddOwnedForm(mainWindow)
                mainWindow.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the corm form, owned by this window, behind a wait form, with no ActivateOwnedForm
    ''' check.
    ''' </summary>
    Private Sub OpenUtilityForm12(sender As Object, e As ItemClickEventArgs) Handles Button54.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            AppHost.AppHost.corm().Show(Me)
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' OpenDashboard and OpenDashboardFiltered pass the same key string. The filtered handler
    ''' supplies a fourth string where this one passes String.Empty.
    ''' </summary>
    Private Sub OpenDashboard(sender As Object, e As ItemClickEventArgs) Handles Button55.ItemClick
        FormLauncher.OpenDashboardForm(Me, String.Empty, CallerVerifier.GetString2(-1142997598), String.Empty)
    End Sub

    Private Sub OpenDashboardFiltered(sender As Object, e As ItemClickEventArgs) Handles Button56.ItemClick
        FormLauncher.OpenDashboardForm(Me, String.Empty, CallerVerifier.GetString2(-1142997598), CallerVerifier.GetString2(-1143616475))
    End Sub

    ''' <summary>
    ''' Reruns the Shown handler's registry check. If that value was already cleared, nothing is
    ''' displayed.
    ''' </summary>
    Private Sub ExportReportItem(sender As Object, e As ItemClickEventArgs) Handles Button57.ItemClick
        ExportReport(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Calls RefreshRecordsFromDatabase directly, with no wait form or Try in this handler.
    ''' </summary>
    Private Sub RefreshRecordsItem(sender As Object, e As ItemClickEventArgs) Handles Button58.ItemClick
        RefreshRecordsFromDatabase()
    End Sub

    ''' <summary>
    ''' Same pattern as OpenUtilityForm4, for coro; the next two handlers do the same for coto and
    ''' cotn.
    ''' </summary>
    Private Sub OpenUtilityForm13(sender As Object, e As ItemClickEventArgs) Handles Button59.ItemClick
        Try
            AppHost.AppHost.coro().Show(Me)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenUtilityForm14(sender As Object, e As ItemClickEventArgs) Handles Button60.ItemClick
        Try
            AppHost.AppHost.coto().Show(Me)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OpenUtilityForm15(sender As Object, e As ItemClickEventArgs) Handles Button61.ItemClick
        Try
            AppHost.AppHost.cotn().Show(Me)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same two-call sequence as OpenUtilityForm11, for covf, and it relies in the same way on covf
    ''' returning one instance.
    ''' </summary>
    Private Sub OpenUtilityForm16(sender As Object, e As ItemClickEventArgs) Handles Button62.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143616008)) = False Then
                AddOwnedForm(AppHost.AppHost.covf())
                AppHost.AppHost.covf().Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try


    End Sub

    ''' <summary>
    ''' RecordEditorForm20 takes seven arguments, one Nothing fewer than the RecordGridForm2-style
    ''' constructors.
    ''' </summary>
    Private Sub OpenRecordEditor(sender As Object, e As ItemClickEventArgs) Handles Button63.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144894718)) = False Then

                Dim editorForm As New RecordEditorForm20(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(editorForm)
                editorForm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' GridForm5 takes the same seven arguments as RecordEditorForm20 and opens under its own
    ''' ActivateOwnedForm key.
    ''' </summary>
    Private Sub OpenGridForm5(sender As Object, e As ItemClickEventArgs) Handles Button64.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144822010)) = False Then

                Dim gridForm As New GridForm5(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(gridForm)
                gridForm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same shape as OpenCatalog2, with its own string used as both the second and fifth arguments.
    ''' </summary>
    Private Sub OpenCatalog5(sender As Object, e As ItemClickEventArgs) Handles Button65.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, CallerVerifier.GetString2(-1143696314), CallerVerifier.GetString2(-1144598907), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1143696314), Nothing, 350, 600, String.Empty, Nothing, 238)
    End Sub

    ''' <summary>
    ''' PaymentSettingsForm is parameterless and opens only when ActivateOwnedForm returns False.
    ''' </summary>
    Private Sub OpenPaymentSettings(sender As Object, e As ItemClickEventArgs) Handles ToolbarItem02.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143616038)) = False Then

                Dim settingsForm As New PaymentSettingsForm
                AddOwnedForm(settingsForm)
                settingsForm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same two-call sequence as OpenUtilityForm11, for covb, relying on covb returning one
    ''' instance.
    ''' </summary>
    Private Sub OpenUtilityForm17(sender As Object, e As ItemClickEventArgs) Handles ToolbarItem28.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143616084)) = False Then
                AddOwnedForm(AppHost.AppHost.covb())
                AppHost.AppHost.covb().Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub


    ''' <summary>
    ''' OpenReportList1 and OpenReportList2 make identical calls, so both toolbar items open the
    ''' same report list, with one True flag followed by four False flags.
    ''' </summary>
    Private Sub OpenReportList1(sender As Object, e As ItemClickEventArgs) Handles ToolbarItem29.ItemClick
        FormLauncher.OpenReportList(Me, Nothing, Nothing, String.Empty, True, False, False, False, False)
    End Sub

    ''' <summary>
    ''' OpenPrintPreview1 and OpenPrintPreview3 pass identical arguments, including five False
    ''' flags, so their two toolbar items behave the same.
    ''' </summary>
    Private Sub OpenPrintPreview1(sender As Object, e As ItemClickEventArgs) Handles ToolbarItem30.ItemClick
        FormLauncher.OpenPrintPreview(Me, String.Empty, CallerVerifier.GetString2(-1144295002), String.Empty, False, False, False, False, False)
    End Sub

    Private Sub OpenReportList2(sender As Object, e As ItemClickEventArgs) Handles ToolbarItem31.ItemClick
        FormLauncher.OpenReportList(Me, Nothing, Nothing, String.Empty, True, False, False, False, False)
    End Sub

    Private Sub OpenPrintPreview3(sender As Object, e As ItemClickEventArgs) Handles ToolbarItem32.ItemClick
        FormLauncher.OpenPrintPreview(Me, String.Empty, CallerVerifier.GetString2(-1144295002), String.Empty, False, False, False, False, False)
    End Sub

    Private Sub OpenPurchaseDocumentItem(sender As Object, e As ItemClickEventArgs) Handles ToolbarItem33.ItemClick
        ' Passes Nothing for both arguments, so OpenGridBrowserForm must not read sender or e.
        OpenGridBrowserForm(Nothing, Nothing)
    End Sub
End Class
