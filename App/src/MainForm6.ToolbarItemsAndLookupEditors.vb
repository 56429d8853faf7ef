' Click handlers on the main host form open child windows, lookup editors, help targets and
' external programs, and a load step builds a menu from database rows. Most grid handlers share
' one pattern: show a WaitForm, call FormLauncher.ActivateOwnedForm with a key, and only when that
' returns False construct the window, register it with AddOwnedForm and show it modelessly,
' closing the wait form in Finally. Modal dialogs use ShowDialog and are disposed afterwards.
' DataAccess.ControlTypeName is a shared slot that several handlers overwrite with a query text or
' file path before using it. On Load, LoadToolbarItems runs when ToolbarSubItem10 has no visible
' links: one query creates submenus, a second creates buttons whose Tag LaunchBarItemProcess
' passes to Process.Start.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class AppHost
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shows the form from AppHost.AppHost.StockIssueAdminForm modally, owned by this form. The
    ''' empty Catch discards any exception from getting or showing it, so a failure leaves the click
    ''' with no visible effect.
    ''' </summary>
    Private Sub OpenSettingsDialog(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button264.ItemClick
        Try
            AppHost.AppHost.StockIssueAdminForm().ShowDialog(Me)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Modeless window: AddOwnedForm ties it to this form so it minimizes and closes with the
    ''' owner. It is not disposed here because Show returns at once.
    ''' </summary>
    Private Sub OpenEditorWindow(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button265.ItemClick
        Dim f As New ActivationForm(False)
        AddOwnedForm(f)
        f.Show()
    End Sub

    ''' <summary>
    ''' The third string argument is the same value passed by all five lookup handlers and as the
    ''' first constructor argument of the grid forms below. 350 and 600 are also shared. Only the
    ''' final integer differs: 70 here, then 55, 60, 44 and 47 in the other lookup handlers.
    ''' </summary>
    Private Sub ShowLookupEditorA(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button266.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144218450)), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144223720)), Nothing, 350, 600, String.Empty, Nothing, 70)
    End Sub

    Private Sub ShowPrimaryForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button267.ItemClick
        Try
            AppHost.AppHost.TechnicianRequestForm().Show(Me)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' ShowDialog does not dispose a form when it closes, so the window is disposed explicitly once
    ''' the modal loop returns. The True argument distinguishes this from the False variant opened
    ''' by OpenBbaOrQnDialog.
    ''' </summary>
    Private Sub OpenBbaDialog2(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button268.ItemClick
        Dim f As New SaveSlotForm(True)
        AddOwnedForm(f)
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Read-only counterpart of OpenQnDialogEditable: the constructor gets False. If construction
    ''' or ShowDialog throws, the exception is discarded and the Dispose call is skipped.
    ''' </summary>
    Private Sub OpenQnDialog(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button269.ItemClick
        Try
            Dim f As New FileListForm(False)
            AddOwnedForm(f)
            f.ShowDialog()
            f.Dispose()
        Catch nn As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same as OpenQnDialog except that FileListForm receives True.
    ''' </summary>
    Private Sub OpenQnDialogEditable(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button270.ItemClick
        Try
            Dim f As New FileListForm(True)
            AddOwnedForm(f)
            f.ShowDialog()
            f.Dispose()
        Catch nn As Exception
        End Try
    End Sub

    ''' <summary>
    ''' DataAccess.IsDirty picks the dialog. When it is True, SaveSlotForm(False) is shown modally.
    ''' Otherwise the file list handler is reused; passing Nothing for both arguments works because
    ''' OpenQnDialog never reads its sender or event args.
    ''' </summary>
    Private Sub OpenBbaOrQnDialog(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button271.ItemClick
        If DataAccess.IsDirty Then
            Dim f As New SaveSlotForm(False)
            AddOwnedForm(f)
            f.ShowDialog()
            f.Dispose()
        Else
            Call OpenQnDialog(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Modeless RegistrationForm with False, owned by this form and left open after the handler
    ''' returns.
    ''' </summary>
    Private Sub OpenApyWindow(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button272.ItemClick
        Dim f As New RegistrationForm(False)
        AddOwnedForm(f)
        f.Show()
    End Sub

    ''' <summary>
    ''' Shows the ClaimRequestForm from the AppHost factory modelessly with this form as owner.
    ''' Exceptions are discarded.
    ''' </summary>
    Private Sub ShowCoprForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button273.ItemClick
        Try
            AppHost.AppHost.ClaimRequestForm().Show(Me)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A second toolbar button wired to exactly the same call as ShowCoprForm, so both buttons
    ''' behave identically.
    ''' </summary>
    Private Sub ShowCoprFormAlt(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button274.ItemClick
        Try
            AppHost.AppHost.ClaimRequestForm().Show(Me)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as ShowCoprForm, using the ClaimReceivedForm factory.
    ''' </summary>
    Private Sub ShowCouxForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button275.ItemClick
        Try
            AppHost.AppHost.ClaimReceivedForm().Show(Me)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Modal, unlike the neighbouring factory handlers: ShowDialog blocks until RmaToCenterForm
    ''' closes.
    ''' </summary>
    Private Sub ShowCoqjDialog(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button276.ItemClick
        Try
            AppHost.AppHost.RmaToCenterForm().ShowDialog(Me)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Lookup editor with final integer 55. Its translated caption argument differs from
    ''' ShowLookupEditorA, while C, D and E share one caption.
    ''' </summary>
    Private Sub ShowLookupEditorB(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button277.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143606141)), CallerVerifier.GetString2(-1144243001), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144226783)), Nothing, 350, 600, String.Empty, Nothing, 55)
    End Sub

    ''' <summary>
    ''' Template for the grid handlers. The ShowForm arguments are parent, WaitForm type, fade in,
    ''' fade out, and False so that a wait form already open does not throw.
    ''' </summary>
    Private Sub OpenAjeForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button278.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The new window is built only when ActivateOwnedForm returns False for this key.
            ' Repeated clicks therefore depend on that helper to find the window opened before.
            If Not(FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144862923)))Then
                ' Grid forms in this file take the same leading arguments: the shared string,
                ' String.Empty, a second shared string, three True flags and Nothing.
                Dim f As New DataGridForm14(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(f)
                f.Show()
            End If
        Catch
        Finally
            ' Runs on success, on a swallowed exception and on the already-open path alike. False
            ' means no exception if the wait form is already gone.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Lookup editor with final integer 60. C, D and E pass the same translated caption and differ
    ''' in their other strings and final integer.
    ''' </summary>
    Private Sub ShowLookupEditorC(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button279.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143606170)), CallerVerifier.GetString2(-1144892934), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143609767)), Nothing, 350, 600, String.Empty, Nothing, 60)
    End Sub

    ''' <summary>
    ''' Lookup editor with final integer 44.
    ''' </summary>
    Private Sub ShowLookupEditorD(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button280.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143606239)), CallerVerifier.GetString2(-1144892504), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143609767)), Nothing, 350, 600, String.Empty, Nothing, 44)
    End Sub

    ''' <summary>
    ''' Lookup editor with final integer 47.
    ''' </summary>
    Private Sub ShowLookupEditorE(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button281.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143605792)), CallerVerifier.GetString2(-1144892251), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143609767)), Nothing, 350, 600, String.Empty, Nothing, 47)
    End Sub

    ''' <summary>
    ''' Grid handler pattern with its own activation key, constructing DataGridForm21.
    ''' </summary>
    Private Sub OpenAshForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button2822.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not(FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144893299)))Then
                Dim f As New DataGridForm21(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(f)
                f.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Grid handler pattern constructing GridEditorForm13.
    ''' </summary>
    Private Sub OpenLzForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button2832.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not(FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144892884)))Then
                Dim f As New GridEditorForm13(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(f)
                f.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Grid handler pattern constructing GridListForm3.
    ''' </summary>
    Private Sub OpenTxForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button284.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not(FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144892616)))Then
                Dim f As New GridListForm3(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(f)
                f.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' MainMenuHelper.DefaultTitle equal to 1 selects the first target. Any other value, including
    ''' 0, selects the second. Either string goes straight to Process.Start with no Try, so a start
    ''' failure propagates out of the handler.
    ''' </summary>
    Private Sub OpenHelpByVersion(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button285.ItemClick
        If MainMenuHelper.DefaultTitle = 1 Then
            Process.Start(CallerVerifier.GetString2(-1143605825))
        Else
            Process.Start(CallerVerifier.GetString2(-1144167143))
        End If
    End Sub

    ''' <summary>
    ''' Grid handler pattern constructing RecordsForm8.
    ''' </summary>
    Private Sub OpenBaForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button286.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not(FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144341465)))Then
                Dim f As New RecordsForm8(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(f)
                f.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Grid handler pattern constructing DataGridForm34.
    ''' </summary>
    Private Sub OpenJxForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button287.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not(FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143398406)))Then
                Dim f As New DataGridForm34(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(f)
                f.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' RecordGridForm48 takes one more trailing Nothing than the common argument list.
    ''' </summary>
    Private Sub OpenMaForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button288.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not(FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144673938)))Then
                Dim f As New RecordGridForm48(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(f)
                f.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' DataAccess.IsDirty chooses between the RMA admin and manage forms. There is no Try here, so
    ''' factory or Show exceptions propagate from the handler.
    ''' </summary>
    Private Sub ShowFormByFlag(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button289.ItemClick
        If DataAccess.IsDirty Then
            AppHost.AppHost.RmaAdminForm().Show(Me)
        Else
            AppHost.AppHost.RmaManageForm().Show(Me)
        End If
    End Sub

    ''' <summary>
    ''' PageListForm also takes the extra trailing Nothing.
    ''' </summary>
    Private Sub OpenAsiForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button290.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not(FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208019)))Then
                Dim f As New PageListForm(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                AddOwnedForm(f)
                f.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Grid handler pattern constructing DataGridForm8.
    ''' </summary>
    Private Sub OpenAewForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button291.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not(FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144195037)))Then
                Dim f As New DataGridForm8(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(f)
                f.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Feature 168 is checked first. When it is refused, an error box shows the translated text
    ''' plus AppHelper.AppInfo and Close is requested on this host form. The method itself carries
    ''' on to the steps below.
    ''' </summary>
    Private Sub OpenLicenseDocOne(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button2922.ItemClick
        Try
            If Not(MainMenuHelper.IsFeatureAllowed(168, CallerVerifier.GetString2(-1144247508)))Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143451159)) & CallerVerifier.GetString2(-1143605858) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If
            ' The document path is resolved against Application.StartupPath and kept in
            ' DataAccess.ControlTypeName, which afterwards holds this path for any other reader of
            ' that field.
            DataAccess.ControlTypeName = IO.Path.Combine(Application.StartupPath, CallerVerifier.GetString2(-1143605911))
            ' Checking existence first means a missing file produces a warning naming the full
            ' path instead of a Process.Start exception, which the empty Catch would swallow
            ' silently.
            If IO.File.Exists(DataAccess.ControlTypeName) Then
                Process.Start(DataAccess.ControlTypeName)
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143605902)) & CallerVerifier.GetString2(-1144118488) & DataAccess.ControlTypeName, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as OpenLicenseDocOne but gated on feature 167 and opening a different file name.
    ''' The missing-file warning uses the same texts.
    ''' </summary>
    Private Sub OpenLicenseDocTwo(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button2932.ItemClick
        Try
            If Not(MainMenuHelper.IsFeatureAllowed(167, CallerVerifier.GetString2(-1144247508)))Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143451159)) & CallerVerifier.GetString2(-1143605983) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If
            DataAccess.ControlTypeName = IO.Path.Combine(Application.StartupPath, CallerVerifier.GetString2(-1143605956))
            If IO.File.Exists(DataAccess.ControlTypeName) Then
                Process.Start(DataAccess.ControlTypeName)
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143605902)) & CallerVerifier.GetString2(-1144118488) & DataAccess.ControlTypeName, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' No ActivateOwnedForm check here. Each click calls MemberRuleForm on the factory again, and
    ''' the wait form covers only that call and Show.
    ''' </summary>
    Private Sub ShowCoskForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button294.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            AppHost.AppHost.MemberRuleForm().Show(Me)
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same wait-form-wrapped factory call, for PointTransactionForm.
    ''' </summary>
    Private Sub ShowCoslForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button295.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            AppHost.AppHost.PointTransactionForm().Show(Me)
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same wait-form-wrapped factory call, for MemberCardForm.
    ''' </summary>
    Private Sub ShowCosmForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button296.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            AppHost.AppHost.MemberCardForm().Show(Me)
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Grid handler pattern. The constructed class is named OnFormClosed and takes the common
    ''' argument list.
    ''' </summary>
    Private Sub OpenAftForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button72.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not(FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144672591)))Then
                Dim f As New OnFormClosed(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(f)
                f.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenAhbForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button73.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Stored in the shared field first because the constructor below reads it back as its
            ' second argument.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143605989)
            If Not(FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143662166)))Then
                ' RecordListForm3 takes a longer argument list: two string keys, the shared field
                ' value, a translated caption, integers 280, 580 and -1, and nine True flags.
                Dim f As New RecordListForm3(CallerVerifier.GetString2(-1144421866), DataAccess.ControlTypeName, String.Empty, 0, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143605622)), 280, 580, CallerVerifier.GetString2(-1143605655), Nothing, - 1, Nothing, String.Empty, True, True, True, True, True, True, True, True, True)
                AddOwnedForm(f)
                f.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the dynamic menu in two passes over the same connection. The submenus must exist
    ''' before the second pass, which finds them by name.
    ''' </summary>
    Private Sub LoadToolbarItems()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The query text is placed in the shared field and then executed. The True flag is
            ' passed through to DataAccess2.ExecuteReaderOnConnection unchanged.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143605659)
            Dim dR = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
            Try
            If dR.HasRows Then
                While dR.Read
                    ' Rows whose first column is blank or whitespace are skipped, so no unnamed
                    ' submenu is created.
                    If dR.Item(0).ToString.Trim.Length > 0 Then
                        ' Upper-casing both the caption and the name suffix makes the second
                        ' pass's grouping case-insensitive. For example, rows "Tools" and "tools"
                        ' both map to the name prefix plus "TOOLS".
                        Dim bsi As New BarSubItem(BarManager1, dR.Item(0).ToString.ToUpper)
                        bsi.Name = CallerVerifier.GetString2(-1144194661) & dR.Item(0).ToString.ToUpper
                        BarManager1.Items.Add(bsi)
                        ' Each submenu is linked under ToolbarSubItem10, so all groups appear
                        ' inside that one menu.
                        ToolbarSubItem10.ItemLinks.Add(bsi)
                        bsi.PaintStyle = BarItemPaintStyle.CaptionInMenu
                        bsi.Glyph = ImageResources.BitmapResource079()
                        bsi.Tag = dR.Item(0).ToString.ToUpper
                    End If
                End While
            End If
            ' The first reader is closed before the variable is reassigned, since the second query
            ' runs on the same connection string.
            dR.Close()
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143605730)
            dR = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
            If dR.HasRows Then
                While dR.Read
                    ' Button caption is a fixed prefix plus column 0. Column 1 becomes the Tag
                    ' that LaunchBarItemProcess starts, and column 2 names the group.
                    Dim bbi As New BarButtonItem(BarManager1, CallerVerifier.GetString2(-1144194814) & dR.Item(0))
                    BarManager1.Items.Add(bbi)
                    Dim bsi As BarSubItem
                    ' A blank group column puts the button directly under ToolbarSubItem10.
                    ' Otherwise the group is found by the same prefix-plus-uppercase name built in
                    ' the first pass, so the group must have appeared in the first query.
                    If dR.Item(2).ToString.Trim.Length = 0 Then
                        bsi = ToolbarSubItem10
                    Else
                        bsi = CType(BarManager1.Items(CallerVerifier.GetString2(-1144194661) & dR.Item(2).ToString.ToUpper), BarSubItem)
                    End If
                    bsi.ItemLinks.Add(bbi)
                    bbi.PaintStyle = BarItemPaintStyle.CaptionInMenu
                    bbi.Glyph = ImageResources.GetBitmap1214()
                    bbi.Tag = dR.Item(1)
                    ' The handler is attached per item because these buttons are created at run
                    ' time and have no Handles clause.
                    AddHandler bbi.ItemClick, AddressOf LaunchBarItemProcess
                End While
            End If
            Finally
                ' Closes whichever reader the variable holds when leaving, including after an
                ' exception mid-loop. The outer Catch then discards that exception.
                If dR IsNot Nothing Then dR.Close()
            End Try
        Catch
        Finally
            ' Closes the wait form opened at the start of the method, however the inner steps
            ' ended.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Shared click handler for every dynamic button. It treats the clicked item as a BarButtonItem
    ''' and starts whatever its Tag holds.
    ''' </summary>
    Private Sub LaunchBarItemProcess(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim i As BarButtonItem = CType([as].Item, BarButtonItem)
            ' The Tag, set from column 1 of the second query, goes to Process.Start after implicit
            ' conversion to a string.
            System.Diagnostics.Process.Start(i.Tag)
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        Catch ex As Exception
            ' On failure the message is a fixed prefix plus the exception text, shown as an error.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143605327) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' CloseForm may already have run inside the Try. Passing False keeps this second call
            ' from throwing when no wait form is open.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' The Load handler builds the dynamic entries only while ToolbarSubItem10 has no visible
    ''' links, so they are not built again while visible links exist.
    ''' </summary>
    Private Sub OnToolbarLoaded(aa As Object, [as] As EventArgs) Handles MyBase.Load
        If AppHelper.HasNoVisibleLinks(ToolbarSubItem10) Then LoadToolbarItems()
    End Sub

    ''' <summary>
    ''' Calls ProcessingState.CheckDataFiles behind the wait form. Any exception it raises is
    ''' discarded and the wait form still closes.
    ''' </summary>
    Private Sub RunUpdate(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button74.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ProcessingState.CheckDataFiles()
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Shows CrmForm from the factory with no wait form and no Try, so exceptions propagate from
    ''' the handler.
    ''' </summary>
    Private Sub ShowCotrForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button75.ItemClick
        AppHost.AppHost.CrmForm().Show(Me)
    End Sub

    ''' <summary>
    ''' GridEditorForm4 takes an extra trailing False after the common arguments.
    ''' </summary>
    Private Sub OpenAmiForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button76.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not(FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144894754)))Then
                Dim f As New GridEditorForm4(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, False)
                AddOwnedForm(f)
                f.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Grid handler pattern constructing RecordListForm14.
    ''' </summary>
    Private Sub OpenLyForm(aa As Object, [as] As DevExpress.XtraBars.ItemClickEventArgs) Handles Button77.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not(FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144894529)))Then
                Dim f As New RecordListForm14(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                AddOwnedForm(f)
                f.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Class
