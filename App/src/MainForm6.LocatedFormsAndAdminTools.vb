' Wires ribbon-button and alert clicks on the host form to the screens they open. Most handlers
' follow one launcher pattern. Each shows the DevExpress wait form and asks
' FormLauncher.ActivateOwnedForm for a window already open under a string key. Only if none is
' found does it build the child, register it with AddOwnedForm, show it non-modally and close the
' wait form in Finally. Other handlers show forms reached through AppHost.AppHost with this form
' as owner, pass strings to FormLauncher or DataImporter helpers, or forward to other handlers of
' this class with Nothing for sender and e. The update flow links RemoteSync.CheckPending,
' UpdateAlertControl and OpenLargeForm: a manual check, the pending-update callback and a click on
' the update alert all end in the same OpenLargeForm call. Two launchers refuse to run while
' RemoteSync.IsDisabled is True.
Partial Class AppHost
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each launcher below follows one pattern. It shows the wait form and brings forward an
    ''' existing window by key. Otherwise it builds and shows a new owned child. The wait form is
    ''' always closed in Finally. The key given to ActivateOwnedForm is not the table name given to
    ''' the constructor (here AFF_TDP_PLAT against ACHATS_DEV), so changing one does not change the
    ''' other.
    ''' </summary>
    Private Sub OpenGridEditorForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button547.ItemClick
        ' The Try begins before ShowForm, so Finally closes the wait form on every exit path,
        ' including one where ActivateOwnedForm or the child's constructor throws.
        Try
            ' Arguments are fade in, fade out, and False so that a wait form already open does not
            ' raise an exception.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' A new child is built only when this returns False.
            If Not FormLauncher.ActivateOwnedForm(Me, "AFF_TDP_PLAT") Then
                ' GridEditorForm takes the table name, two empty strings, a title, three True
                ' flags and two Nothing values. The other launchers pass different shapes, so each
                ' argument list must follow its own form's constructor rather than be copied from
                ' a neighbouring launcher.
                Dim childForm = New GridEditorForm("ACHATS_DEV", String.Empty, String.Empty, "Achats/Devis Plateforme", True, True, True, Nothing, Nothing)
                ' AddOwnedForm comes before Show so the child is owned from its first display;
                ' WinForms keeps owned forms above their owner and closes them with it.
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            ' Show is not modal, so the wait form covers only building and first display of the
            ' child, not its lifetime. Any exception from the child's constructor is swallowed by
            ' the empty Catch with no message, and this line still closes the wait form.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Buttons 547 through 553 form a group of seven launchers whose keys all end in _PLAT and
    ''' whose table names all start with ACHATS.
    ''' </summary>
    Private Sub OpenDataGridForm16(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button548.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "AFF_BL_PLAT") Then
                ' DataGridForm16 takes one empty string and one trailing Nothing, one fewer of
                ' each than GridEditorForm.
                Dim childForm = New DataGridForm16("ACHATS_BL", String.Empty, "Achats/Bon de livraison Plateforme", True, True, True, Nothing)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenGridDataForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button549.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "AFF_CDE_PLAT") Then
                ' GridDataForm is given the bare table name ACHATS, the only one in this group
                ' without a suffix.
                Dim childForm = New GridDataForm("ACHATS", String.Empty, String.Empty, "Achats/Dossier Plateforme", True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenDataGridForm35(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button550.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Here the key part FLE and the table suffix FF differ, so neither can be derived from
            ' the other when a launcher is added or renamed.
            If Not FormLauncher.ActivateOwnedForm(Me, "AFF_FLE_PLAT") Then
                Dim childForm = New DataGridForm35("ACHATS_FF", String.Empty, String.Empty, "Achats/Facture Fournisseur Tampon Plateforme", True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenRecordListForm18(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button551.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "AFF_RMS_PLAT") Then
                ' The title is passed as a literal, not through TranslationModule.Translate as the
                ' alert and message box texts in this class are.
                Dim childForm = New RecordListForm18("ACHATS_RMS", String.Empty, String.Empty, "Achats/Réception Marchandise Plateforme", True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenGridEditorForm3(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button552.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "AFF_AV_PLAT") Then
                Dim childForm = New GridEditorForm3("ACHATS_AV", String.Empty, String.Empty, "Achats/Avoirs fournisseur Plateforme", True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenDataGridForm7(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button553.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "AFF_AVP_PLAT") Then
                ' DataGridForm7 takes one empty string, two Nothing values and a trailing 0, a
                ' different shape from the GridEditorForm call.
                Dim childForm = New DataGridForm7("ACHATS_AVP", String.Empty, "Achats/Avoir provisoire Plateforme", True, True, True, Nothing, Nothing, 0)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenRemoteResource(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button554.ItemClick
        ' There is no wait form, Try or owned-form check here. DataImporter.ShowNoteForm receives
        ' only a key string and an empty string, and any exception it throws propagates out of
        ' this handler.
        DataImporter.ShowNoteForm("AFF_DSH_TDP", String.Empty)
    End Sub

    Private Sub InvokeFormHelper(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button555.ItemClick
        ' Passes this form itself rather than any key or table name.
        DataImporter.ShowReport(Me)
    End Sub

    Private Sub ShowLocatedFormJ(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button556.ItemClick
        ' Show(Me) uses the WinForms owner overload, which makes this form the owner of
        ' LocatedFormJ. Unlike the keyed launchers, there is no wait form and no ActivateOwnedForm
        ' lookup, and exceptions leave the handler.
        AppHost.AppHost.LocatedFormJ.Show(Me)
    End Sub

    Private Sub ShowLocatedFormA(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button557.ItemClick
        AppHost.AppHost.LocatedFormA.Show(Me)
    End Sub

    Private Sub ShowLocatedFormP(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button558.ItemClick
        ' Same direct pattern as ShowLocatedFormJ, applied to LocatedFormP.
        AppHost.AppHost.LocatedFormP.Show(Me)
    End Sub


    Private Sub ShowGuardedPrompt(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button559.ItemClick
        ' ShowGuardedPrompt, ShowGuardedDialog, ShowGuardedMessage and both ShowGuardedNotice
        ' handlers pass this form and an empty string first, then two further strings, to a
        ' FormLauncher method. None of them wraps the call in a wait form or a Try.
        FormLauncher.OpenReportDetail(Me, String.Empty, "Commandes", String.Empty)
    End Sub

    Private Sub OpenRecordEditorForm9(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button560.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "AFF_CRM_TDP") Then
                ' RecordEditorForm9 takes three extra trailing arguments, 0, 0 and an empty
                ' string, after the usual two Nothing values.
                Dim childForm = New RecordEditorForm9("CRM", String.Empty, String.Empty, "CRM/Pilotage", True, True, True, Nothing, Nothing, 0, 0, String.Empty)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenBulkGenerateForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button561.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "AFF_DSH_GR") Then
                ' BulkGenerateForm takes only two numeric arguments, both 0, and no table name or
                ' title, so the key AFF_DSH_GR is the only identifier this launcher supplies.
                Dim childForm = New BulkGenerateForm(0, 0)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenRecordGridForm49(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button562.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "AFF_FIC") Then
                ' The key AFF_FIC shares no prefix with the table name DEV_FIC_MGR, so searching
                ' by table name alone will not find this launcher's key.
                Dim childForm = New RecordGridForm49("DEV_FIC_MGR", String.Empty, String.Empty, "Développement/Fiches Verouillées", True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ShowLocatedFormW(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button563.ItemClick
        ' Like ShowLocatedFormJ: the owner is set by Show(Me), with no wait form and no key
        ' lookup.
        AppHost.AppHost.LocatedFormW.Show(Me)
    End Sub

    Private Sub ShowGuardedNotice(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button564.ItemClick
        ' The title has a fixed "base locale" suffix. ShowGuardedNoticeWithVersion builds the same
        ' title from the export folder name instead.
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, "Développement", "Backups/Fiches Verouillées base locale")
    End Sub

    Private Sub ShowGuardedNoticeWithVersion(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button565.ItemClick
        ' With ExportFolderName "Prod" the title reads "Backups/Fiches Verouillées base Prod".
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, "Développement", "Backups/Fiches Verouillées base " & DataAccess.ExportFolderName)
    End Sub

    Private Sub RetryOrWarn(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button566.ItemClick

        ' False here, while RunWithControlLocked passes True and ignores the result. Only a True
        ' result opens OpenLargeForm; otherwise a status alert reports that no update is
        ' available.
        If RemoteSync.CheckPending(False) Then
            ' Nothing is passed for sender and e, so OpenLargeForm must not read either argument.
            Me.OpenLargeForm(Nothing, Nothing)
        Else
            ' Reached only when CheckPending(False) returns False. The message is passed without
            ' Translate, unlike the texts in ShowAlertPopup.
            GridHelper.ShowStatusAlert("Pas de mise à jour disponible", 5000)
        End If
    End Sub

    ''' <summary>
    ''' RemoteSync.CheckPending(True) calls this when updates are pending; it opens the same view
    ''' as RetryOrWarn does.
    ''' </summary>
    Friend Sub ShowPendingUpdates()
        ' Friend rather than Private, so it can be reached from outside this class within the same
        ' assembly.
        Me.OpenLargeForm(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' There is no Handles clause, so this runs only where it is attached with AddHandler or called
    ''' directly.
    ''' </summary>
    Private Sub RunWithControlLocked(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The button stays disabled for the whole synchronous check and is re-enabled in
            ' Finally, so a failed check still leaves it usable.
            UpdateCheckButton.Enabled = False
            RemoteSync.CheckPending(True)
        Catch ex As Exception
            ' A failed check is shown as a timed alert instead of escaping the event handler.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            UpdateCheckButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Public so the alert can be raised from outside this form. Any error while building or
    ''' showing the alert goes to a message box rather than back to the caller.
    ''' </summary>
    Public Sub ShowAlertPopup()
        ' The Try covers building the AlertInfo and loading the image as well as showing the
        ' alert, so a failure in any of the three ends in the message box.
        Try
            Dim msg As New DevExpress.XtraBars.Alerter.AlertInfo(TranslationModule.Translate("Mise à jour disponible en local"), TranslationModule.Translate("Cliquez pour mettre à jour, en ligne et en local"))
            msg.Image = ImageResources.GetBitmap026
            ' Showing on UpdateAlertControl is what ties this popup to HandleAlertClick, which
            ' handles that control's AlertClick and opens OpenLargeForm. An alert shown on
            ' AlertControl9 would lead to ShowAlertLocatedForm instead.
            UpdateAlertControl.Show(Me, msg)
        Catch ex As Exception
            ' Only the caption is translated here. The fixed French prefix is not, and the
            ' exception message is appended as it is.
            DevExpress.XtraEditors.XtraMessageBox.Show("Erreur à l'affichage du message alerte lié à la mise à jour en local: " & ex.Message.ToString, TranslationModule.Translate("Attention"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub HandleAlertClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Alerter.AlertClickEventArgs) Handles UpdateAlertControl.AlertClick
        ' Clicking the update alert opens the same screen as a positive check in RetryOrWarn,
        ' again with Nothing for sender and e.
        OpenLargeForm(Nothing, Nothing)
    End Sub

    Private Sub ShowLocatedFormX(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button567.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' No ActivateOwnedForm check is made here. Errors from Show are shown as a timed
            ' alert, and the wait form is closed in Finally.
            AppHost.AppHost.LocatedFormX.Show(Me)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ShowLocatedFormN(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button568.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            AppHost.AppHost.LocatedFormN.Show(Me)
            ' CloseForm is inside Try instead of Finally, so it runs only when Show returns
            ' normally. If Show throws, the empty Catch swallows the error and this handler does
            ' not reach CloseForm.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        Catch
        End Try
    End Sub

    Private Sub ShowLocatedFormL(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button569.ItemClick
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
        ' With no Try in this handler, an exception from Show leaves it before CloseForm runs.
        AppHost.AppHost.LocatedFormL.Show(Me)
        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
    End Sub

    Private Sub ShowGuardedDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button570.ItemClick
        FormLauncher.OpenChartReport(Me, String.Empty, "Plannification", String.Empty)
    End Sub

    Private Sub ShowAlertLocatedForm(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Alerter.AlertClickEventArgs) Handles AlertControl9.AlertClick
        ' This handles AlertClick on AlertControl9, a separate alert control from
        ' UpdateAlertControl, and shows AlertLocatedForm owned by this form.
        AppHost.AppHost.AlertLocatedForm.Show(Me)
    End Sub

    Private Sub ShowLocatedFormF(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button571.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Same error handling as ShowLocatedFormX: timed alert on failure, wait form closed in
            ' Finally.
            AppHost.AppHost.LocatedFormF.Show(Me)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ShowGuardedMessage(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button572.ItemClick
        FormLauncher.OpenFullReportViewer(Me, String.Empty, "Clients", String.Empty)
    End Sub

    Private Sub OpenValueImportForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button573.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' ValueImportForm takes a single empty string and no title, so the key LOG_CELL is the
            ' only identifier this launcher supplies.
            If Not FormLauncher.ActivateOwnedForm(Me, "LOG_CELL") Then
                Dim childForm = New ValueImportForm(String.Empty)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenSelectionGridForm2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button574.ItemClick

        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "LISTE_TARIF_WEB") Then
                ' SelectionGridForm2, RecordGridForm11, CustomerForm and OrdersForm all receive
                ' the same argument list: 1024, 728, two empty strings, nine True flags and a
                ' trailing empty string. Only the class and the key change between these
                ' launchers.
                Dim childForm = New SelectionGridForm2(1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, String.Empty)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenRecordGridForm11(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button575.ItemClick

        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "LISTE_TARIF_BTC") Then
                Dim childForm = New RecordGridForm11(1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, String.Empty)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ShowLocatedFormSidebar(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button576.ItemClick
        ' Shows LocatedFormA, the same form as ShowLocatedFormA.
        AppHost.AppHost.LocatedFormA.Show(Me)
    End Sub

    Private Sub OpenReportViewer(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button577.ItemClick

        Try
            ' Checked before ShowForm so no wait form is open behind the error message. Exit Sub
            ' inside Try still runs Finally, so CloseForm(False) is then called with no wait form
            ' open; passing False means that does not throw.
            If RemoteSync.IsDisabled Then
                ' Both the message text and the caption are translated here, unlike the status
                ' alert in RetryOrWarn.
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Rapport impossible , on est sur un serveur de production"), TranslationModule.Translate("Attention"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The IsDisabled guard applies only to this launcher and OpenTableBrowser. The
            ' LISTE_TARIF_WEB and LISTE_TARIF_BTC launchers above open without checking it.
            If Not FormLauncher.ActivateOwnedForm(Me, "LISTE_TARIF_BNP") Then
                Dim childForm = New CustomerForm(1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, String.Empty)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenTableBrowser(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button578.ItemClick

        Try
            ' Same production-server guard as OpenReportViewer. It also comes before ShowForm, and
            ' the Finally likewise runs after Exit Sub.
            If RemoteSync.IsDisabled Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Rapport impossible , on est sur un serveur de production"), TranslationModule.Translate("Attention"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' OrdersForm is keyed NOM_BNP_BTC rather than with a LISTE_TARIF_ key, although it
            ' shares the constructor arguments of the three LISTE_TARIF_ launchers.
            If Not FormLauncher.ActivateOwnedForm(Me, "NOM_BNP_BTC") Then
                Dim childForm = New OrdersForm(1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, String.Empty)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ShowLocatedFormE(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button579.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Same error handling as ShowLocatedFormX: timed alert on failure, wait form closed in
            ' Finally.
            AppHost.AppHost.LocatedFormE.Show(Me)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is passed for sender and e. OpenRecordsForm10, OpenInvoiceEditForm and
    ''' OpenGridEditForm4 must therefore not read either argument.
    ''' </summary>
    Private Sub RelayToLzHandler(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button580.ItemClick
        Me.OpenRecordsForm10(Nothing, Nothing)
    End Sub

    Private Sub RelayToBuHandler(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button581.ItemClick
        Me.OpenInvoiceEditForm(Nothing, Nothing)
    End Sub

    Private Sub RelayToBvHandler(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button582.ItemClick
        Me.OpenGridEditForm4(Nothing, Nothing)
    End Sub

    Private Sub OpenGridEditorForm16(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button583.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The key USER_CRM_PAIE differs from the table USER_CRM. The USER_RH, USER_OPER,
            ' USER_TECH, USER_COM, USER_ADMIN and USER_ENTR launchers below use the same string
            ' for both.
            If Not FormLauncher.ActivateOwnedForm(Me, "USER_CRM_PAIE") Then
                Dim childForm = New GridEditorForm16("USER_CRM", String.Empty, String.Empty, "User/Crm/Paiement", True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenUserList(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button586.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "USER_RH") Then
                Dim childForm = New RecordGridForm36("USER_RH", String.Empty, String.Empty, "User/Ressources Humaines", True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenDataGridForm33(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button587.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "USER_OPER") Then
                Dim childForm = New DataGridForm33("USER_OPER", String.Empty, String.Empty, "User/Opérateurs", True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenEditableGridForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button588.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "USER_TECH") Then
                Dim childForm = New EditableGridForm("USER_TECH", String.Empty, String.Empty, "User/Technicien", True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenGridEditorForm6(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button589.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "USER_COM") Then
                Dim childForm = New GridEditorForm6("USER_COM", String.Empty, String.Empty, "User/Commerciaux", True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenGridEditorForm8(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button590.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "USER_ADMIN") Then
                Dim childForm = New GridEditorForm8("USER_ADMIN", String.Empty, String.Empty, "User/Admin", True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenRecordEditorForm3(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button591.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "USER_ENTR") Then
                Dim childForm = New RecordEditorForm3("USER_ENTR", String.Empty, String.Empty, "User/ENTR", True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenRecordGridForm37UserClient(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button592.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "USER_CLI") Then
                ' The table name is written User_CLI while the key is USER_CLI. The two literals
                ' differ in letter case and are passed separately.
                Dim childForm = New RecordGridForm37("User_CLI", String.Empty, String.Empty, "User/Client", True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenCleanupForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button593.ItemClick
        Try
            ' Unlike the other owned-form launchers, no wait form is shown here. Errors are
            ' swallowed by the empty Catch with no message.
            If Not FormLauncher.ActivateOwnedForm(Me, "FRM_DEBUG") Then
                ' CleanupForm is built with no arguments. With no wait form to close, this Try has
                ' no Finally.
                Dim childForm = New CleanupForm()
                Me.AddOwnedForm(childForm) : childForm.Show()
            End If
        Catch

        End Try
    End Sub


End Class
