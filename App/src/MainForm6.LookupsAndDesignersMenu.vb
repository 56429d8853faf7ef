' These handlers sit behind the main window's bar items. When the form is shown, a stored date is
' formatted, encrypted, wrapped in fixed text and sent to the database. A timer keeps two status
' captions in step with the clock. Item clicks open child windows in one of three ways: lookup
' forms through DataAccess2.OpenLookUpChildForm, owned forms built behind a wait form after a
' FormLauncher.ActivateOwnedForm check, and one-line FormLauncher calls.
' DataAccess.ControlTypeName is shared state that several handlers write just before they read it
' back as an argument.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class AppHost
    Inherits XtraForm

    ''' <summary>
    ''' Runs from the Shown event, which WinForms raises only the first time the form is displayed.
    ''' Each step feeds the next: read the stored date, format it for display, encrypt it with
    ''' LicenseManager.CipherKey, wrap the cipher text between two fixed strings, then run the
    ''' result in a transaction. Reordering the steps would encrypt or wrap the wrong text.
    ''' </summary>
    Private Sub ExportReport() Handles Me.Shown
        Try
            ' The &= appends, so whatever MainMenuHelper.LastResult already holds is kept ahead of
            ' the new text.
            MainMenuHelper.LastResult &= CallerVerifier.GetString2(-1143664415)
            ' DataAccess.ControlTypeName is used as scratch space across these three assignments.
            ' Any code that reads it after this handler sees the wrapped text until another
            ' handler below overwrites it.
            DataAccess.ControlTypeName = AppHelper.FormatDateForDisplay(LicenseManager.ReadStoredDate())
            DataAccess.ControlTypeName = LicenseManager.EncryptText(DataAccess.ControlTypeName, LicenseManager.CipherKey)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143664439) & DataAccess.ControlTypeName & CallerVerifier.GetString2(-1143664478)
            ' The composed text goes out together with MainMenuHelper.DatabaseName. The numeric
            ' arguments and the last string are passed exactly as shown.
            DataAccess2.ExecuteNonQueryInTransaction(DataAccess.ControlTypeName, MainMenuHelper.DatabaseName, 0, 30, CallerVerifier.GetString2(-1144166883))
        Catch ex As Exception
            ' A failure anywhere above lands here. The exception message is appended to LastResult
            ' between two fixed strings, and form display carries on.
            MainMenuHelper.LastResult = MainMenuHelper.LastResult & CallerVerifier.GetString2(-1143664500) & ex.Message.ToString & CallerVerifier.GetString2(-1144108132)
        End Try
    End Sub

#Region "Events"
    ''' <summary>
    ''' The loop counts down because closing a form removes it from OpenForms and shifts the indexes
    ''' after it. For example, with three open forms and this one at index 0: i=2 closes the last
    ''' form, i=1 closes the next, and i=0 is skipped as Me. A form whose closing is cancelled stays
    ''' open. An exception ends the loop early and is dropped, so the forms not yet reached stay
    ''' open.
    ''' </summary>
    Private Sub CloseOtherForms(sender As Object, e As ItemClickEventArgs) Handles Button012.ItemClick
        Try
            For i As Integer = My.Application.OpenForms.Count - 1 To 0 Step -1
                If My.Application.OpenForms.Item(i) IsNot Me Then
                    My.Application.OpenForms.Item(i).Close()
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each tick rewrites both captions from AppHelper, so they follow the clock while the timer
    ''' runs. An error is ignored, and the next tick tries again.
    ''' </summary>
    Private Sub UpdateBarCaptions(sender As Object, e As EventArgs) Handles DayInfoTimer.Tick
        Try
            BarStatic11.Caption = AppHelper.GetTodayShortDate()
            BarStatic12.Caption = AppHelper.GetTimeOfDayText()
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Every lookup handler here passes the same shape: this form as parent, a translated title, a
    ''' fixed string, a translated caption, Nothing, 350, 600, an empty string, Nothing and a
    ''' trailing integer. Only the strings and that last integer (38 here) vary. There is no Try, so
    ''' an exception from OpenLookUpChildForm leaves the click handler unhandled.
    ''' </summary>
    Private Sub ShowCustomerLookup(sender As Object, e As ItemClickEventArgs) Handles Button022.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143664488)), CallerVerifier.GetString2(-1143664605), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143664629)), Nothing, 350, 600, String.Empty, Nothing, 38)
    End Sub
    ''' <summary>
    ''' Same shape as ShowCustomerLookup, with its own strings and 37 as the last argument.
    ''' </summary>
    Private Sub ShowProductLookup(sender As Object, e As ItemClickEventArgs) Handles Button03.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143664136)), CallerVerifier.GetString2(-1143664209), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144265982)), Nothing, 350, 600, String.Empty, Nothing, 37)
    End Sub
    ''' <summary>
    ''' This is the owned-form pattern repeated through the rest of the file. The wait form is shown
    ''' first. ActivateOwnedForm is asked about a key string, and only when it returns False is a
    ''' new form built, made owned by this window and shown. Owned forms stay in front of this
    ''' window and close and minimize with it.
    ''' </summary>
    Private Sub OpenFirstEditor(sender As Object, e As ItemClickEventArgs) Handles Button04.ItemClick
        Try
            ' The final False tells SplashScreenManager not to throw if a wait form is already
            ' open, for example after a quick second click.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144199480)) Then
                ' The constructor arguments mix fixed strings with a translated caption. Three
                ' True flags and a trailing Nothing are passed as shown.
                Dim frm As New DataGridForm43(CallerVerifier.GetString2(-1143998369), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144199457)), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                ' AddOwnedForm runs before Show, so the form is owned from its first display.
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            ' The wait form is closed before the message box, so it does not sit over the error
            ' text. Only this handler reports errors. The others below have empty Catch blocks.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Runs on success, on reuse and on error, so the wait form never outlives the handler.
            ' False means no exception if it is already closed. Exceptions above are shown to the
            ' user by the Catch.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Same owned-form pattern, but the Catch is empty. A failure shows nothing to the user, though
    ''' Finally still closes the wait form.
    ''' </summary>
    Private Sub OpenSecondEditor(sender As Object, e As ItemClickEventArgs) Handles Button052.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144199454)) Then
                ' Unlike DataGridForm43, this constructor gets no translated caption, just an
                ' empty string in second place.
                Dim frm As New DataGridForm16(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Same owned-form pattern, building RecordGridForm31 with the same argument list as
    ''' DataGridForm16.
    ''' </summary>
    Private Sub OpenRecordGridForm31(sender As Object, e As ItemClickEventArgs) Handles Button06.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144199492)) Then
                Dim frm As New RecordGridForm31(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Lookup with the same shape as ShowCustomerLookup, using 53 as the last argument.
    ''' </summary>
    Private Sub ShowSupplierLookup(sender As Object, e As ItemClickEventArgs) Handles Button072.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143664199)), CallerVerifier.GetString2(-1144244901), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143686464)), Nothing, 350, 600, String.Empty, Nothing, 53)
    End Sub
    ''' <summary>
    ''' Lookup with the same shape, using 54 as the last argument.
    ''' </summary>
    Private Sub ShowRegionLookup(sender As Object, e As ItemClickEventArgs) Handles Button08.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143664226)), CallerVerifier.GetString2(-1144244513), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143664265)), Nothing, 350, 600, String.Empty, Nothing, 54)
    End Sub
    ''' <summary>
    ''' Lookup with the same shape, using 70 as the last argument.
    ''' </summary>
    Private Sub ShowCategoryLookup(sender As Object, e As ItemClickEventArgs) Handles Button092.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144218450)), CallerVerifier.GetString2(-1144221333), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144223720)), Nothing, 350, 600, String.Empty, Nothing, 70)
    End Sub
    ''' <summary>
    ''' Lookup with the same shape, using 40 as the last argument.
    ''' </summary>
    Private Sub ShowStatusLookup(sender As Object, e As ItemClickEventArgs) Handles Button10.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144856388)), CallerVerifier.GetString2(-1144609939), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144118350)), Nothing, 350, 600, String.Empty, Nothing, 40)
    End Sub
    ''' <summary>
    ''' Same owned-form pattern. RecordGridForm17 takes one more trailing Nothing than
    ''' RecordGridForm31.
    ''' </summary>
    Private Sub OpenRecordGridForm17(sender As Object, e As ItemClickEventArgs) Handles Button112.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144213632)) Then
                Dim frm As New RecordGridForm17(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' From here, many handlers are single FormLauncher calls with no wait form and no Try. Any
    ''' exception escapes the click handler.
    ''' </summary>
    Private Sub OpenSearchLookup(sender As Object, e As ItemClickEventArgs) Handles Button122.ItemClick
        FormLauncher.OpenLookUpEdit(Me, Nothing)
    End Sub
    ''' <summary>
    ''' Despite the handler name, this opens FormLauncher.OpenReportPreview with empty strings on
    ''' both sides of one fixed string.
    ''' </summary>
    Private Sub ShowMessageBox(sender As Object, e As ItemClickEventArgs) Handles Button13.ItemClick
        FormLauncher.OpenReportPreview(Me, String.Empty, CallerVerifier.GetString2(-1143509427), String.Empty)
    End Sub
    ''' <summary>
    ''' ShowSearchLookupOnly makes the identical call, so both items lead to the same window and
    ''' must be changed together.
    ''' </summary>
    Private Sub OpenSearchLookupWithRepository(sender As Object, e As ItemClickEventArgs) Handles Button14.ItemClick
        FormLauncher.OpenRepositoryLookUp(Me, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' ShowInfoDialogAlt makes the identical call. ShowInfoDialogB calls the same method with a
    ''' translated title and the shared field instead.
    ''' </summary>
    Private Sub ShowInfoDialog(sender As Object, e As ItemClickEventArgs) Handles Button152.ItemClick
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, CallerVerifier.GetString2(-1144199564), String.Empty)
    End Sub
    ''' <summary>
    ''' ControlTypeName is set before the reuse check, so it changes even when an existing window is
    ''' only brought forward.
    ''' </summary>
    Private Sub OpenReportDocument(sender As Object, e As ItemClickEventArgs) Handles Button16.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The constructor below receives the field's value as its second argument, so this
            ' assignment must come first.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143664342)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143663842)) Then
                ' The long argument list is passed as shown: two copies of the same fixed string,
                ' a translated caption, 880 and 580, -1, and nine True flags.
                Dim frm As New RecordGridForm5(CallerVerifier.GetString2(-1144281412), DataAccess.ControlTypeName, String.Empty, 0, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143663373)), 880, 580, CallerVerifier.GetString2(-1143663430), Nothing, -1, Nothing, String.Empty, True, True, True, True, True, True, True, True, True)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Same structure as OpenReportDocument, with its own ControlTypeName value and key. It builds
    ''' RecordListForm12.
    ''' </summary>
    Private Sub OpenReportDesigner(sender As Object, e As ItemClickEventArgs) Handles Button17.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143663459)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143662616)) Then
                Dim frm As New RecordListForm12(CallerVerifier.GetString2(-1144341627), DataAccess.ControlTypeName, String.Empty, 0, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143662653)), 880, 580, CallerVerifier.GetString2(-1143662706), Nothing, -1, Nothing, String.Empty, True, True, True, True, True, True, True, True, True)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Single call to FormLauncher.OpenListWindow with Nothing, Nothing, an empty string and True.
    ''' </summary>
    Private Sub OpenFilteredList(sender As Object, e As ItemClickEventArgs) Handles Button182.ItemClick
        FormLauncher.OpenListWindow(Me, Nothing, Nothing, String.Empty, True)
    End Sub
    ''' <summary>
    ''' Single call to OpenReportViewer2 with one fixed string between two empty strings.
    ''' </summary>
    Private Sub ShowOptionsDialog(sender As Object, e As ItemClickEventArgs) Handles Button19.ItemClick
        FormLauncher.OpenReportViewer2(Me, String.Empty, CallerVerifier.GetString2(-1144045123), String.Empty)
    End Sub
    ''' <summary>
    ''' Same owned-form pattern. EditorForm2 is built with no arguments.
    ''' </summary>
    Private Sub OpenEditorForm2(sender As Object, e As ItemClickEventArgs) Handles Button21.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144329556)) Then
                Dim frm As New EditorForm2()
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' ShowListDialogFlagged makes the identical OpenReportList call with the same five flags.
    ''' </summary>
    Private Sub OpenListDialogFlags(sender As Object, e As ItemClickEventArgs) Handles Button22.ItemClick
        FormLauncher.OpenReportList(Me, Nothing, Nothing, String.Empty, True, False, False, False, True)
    End Sub
    ''' <summary>
    ''' ShowConfirmDialogAlt makes the identical OpenPrintPreview call. The ShowFilterDialog
    ''' handlers use the same flags but pass a translated title and the shared field.
    ''' </summary>
    Private Sub ShowConfirmDialog(sender As Object, e As ItemClickEventArgs) Handles Button23.ItemClick
        FormLauncher.OpenPrintPreview(Me, String.Empty, CallerVerifier.GetString2(-1144295002), String.Empty, False, False, False, False, True)
    End Sub
    ''' <summary>
    ''' Same owned-form pattern. RecordEditorForm4 takes the same arguments as RecordGridForm17.
    ''' </summary>
    Private Sub OpenStockEditor(sender As Object, e As ItemClickEventArgs) Handles Button242.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144198853)) Then
                Dim frm As New RecordEditorForm4(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Same owned-form pattern. The constructor gets a leading fixed string and a translated
    ''' caption before the usual flags.
    ''' </summary>
    Private Sub OpenDataGridForm32(sender As Object, e As ItemClickEventArgs) Handles Button25.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144198909)) Then
                Dim frm As New DataGridForm32(CallerVerifier.GetString2(-1144243873), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144198417)), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Same owned-form pattern and argument layout as OpenDataGridForm32, building LookupGridForm2.
    ''' </summary>
    Private Sub OpenLookupGridForm2(sender As Object, e As ItemClickEventArgs) Handles Button26.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144197682)) Then
                Dim frm As New LookupGridForm2(CallerVerifier.GetString2(-1144243279), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144197718)), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Same owned-form pattern. PriceUpdateForm takes no arguments.
    ''' </summary>
    Private Sub OpenPriceUpdateForm(sender As Object, e As ItemClickEventArgs) Handles Button28.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143662725)) Then
                Dim frm As New PriceUpdateForm()
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Same structure as OpenReportDocument, but it passes 780 where that handler passes 880.
    ''' </summary>
    Private Sub OpenChartDesigner(sender As Object, e As ItemClickEventArgs) Handles Button29.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143662773)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143662166)) Then
                Dim frm As New DataGridForm28(CallerVerifier.GetString2(-1144490384), DataAccess.ControlTypeName, String.Empty, 0, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143662206)), 780, 580, CallerVerifier.GetString2(-1143662271), Nothing, -1, Nothing, String.Empty, True, True, True, True, True, True, True, True, True)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Same structure as OpenChartDesigner, also with 780 and 580. It builds RecordListForm2.
    ''' </summary>
    Private Sub OpenGridDesigner(sender As Object, e As ItemClickEventArgs) Handles Button302.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143662291)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143661604)) Then
                Dim frm As New RecordListForm2(CallerVerifier.GetString2(-1144903591), DataAccess.ControlTypeName, String.Empty, 0, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143661641)), 780, 580, CallerVerifier.GetString2(-1143661710), Nothing, -1, Nothing, String.Empty, True, True, True, True, True, True, True, True, True)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Despite the name, this only calls FormLauncher.ShowExportDialog. CloseDialogSet does the
    ''' same.
    ''' </summary>
    Private Sub CloseAllDialogs(sender As Object, e As ItemClickEventArgs) Handles Button312.ItemClick
        FormLauncher.ShowExportDialog(Me)
    End Sub
    ''' <summary>
    ''' ShowOcdDialogAlt makes the identical ShowChartPreview call.
    ''' </summary>
    Private Sub ShowOcdDialog(sender As Object, e As ItemClickEventArgs) Handles Button322.ItemClick
        FormLauncher.ShowChartPreview(Me, String.Empty, CallerVerifier.GetString2(-1144843258), String.Empty)
    End Sub
    ''' <summary>
    ''' Calls FormLauncher.ShowWaitForm with this window as the only argument.
    ''' </summary>
    Private Sub ShowOblDialog(sender As Object, e As ItemClickEventArgs) Handles Button33.ItemClick
        FormLauncher.ShowWaitForm(Me)
    End Sub
    ''' <summary>
    ''' Single ShowListPreview call, with one fixed string between two empty strings.
    ''' </summary>
    Private Sub ShowOcfDialog(sender As Object, e As ItemClickEventArgs) Handles Button34.ItemClick
        FormLauncher.ShowListPreview(Me, String.Empty, CallerVerifier.GetString2(-1143661735), String.Empty)
    End Sub
    ''' <summary>
    ''' Same owned-form pattern. InvoiceEditForm ends its arguments with Nothing and False.
    ''' </summary>
    Private Sub OpenInvoiceEditForm(sender As Object, e As ItemClickEventArgs) Handles Button198.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144859187)) Then
                Dim frm As New InvoiceEditForm(CallerVerifier.GetString2(-1144340747), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, False)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Same owned-form pattern and argument layout as OpenInvoiceEditForm, building GridEditForm4.
    ''' </summary>
    Private Sub OpenGridEditForm4(sender As Object, e As ItemClickEventArgs) Handles Button199.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144869619)) Then
                Dim frm As New GridEditForm4(CallerVerifier.GetString2(-1144439452), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, False)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Same owned-form pattern. ReportOptionsForm7 gets a single empty string.
    ''' </summary>
    Private Sub OpenReportOptionsForm7(sender As Object, e As ItemClickEventArgs) Handles Button200.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143661342)) Then
                Dim frm As New ReportOptionsForm7(String.Empty)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Despite the handler name, this builds DateRangeReportForm2 with an empty string and two
    ''' Nothing values.
    ''' </summary>
    Private Sub OpenLoginForm(sender As Object, e As ItemClickEventArgs) Handles Button201.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143661367)) Then
                Dim frm As New DateRangeReportForm2(String.Empty, Nothing, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Despite the handler name, this builds ReportParametersForm2. It adds a trailing False to the
    ''' arguments DateRangeReportForm2 takes.
    ''' </summary>
    Private Sub OpenPasswordForm(sender As Object, e As ItemClickEventArgs) Handles Button202.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143661355)) Then
                Dim frm As New ReportParametersForm2(String.Empty, Nothing, Nothing, False)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Despite the handler name, this builds ReportParametersForm4 from a single empty string.
    ''' </summary>
    Private Sub OpenLicenseForm(sender As Object, e As ItemClickEventArgs) Handles Button203.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143661391)) Then
                Dim frm As New ReportParametersForm4(String.Empty)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Same owned-form pattern, building ReportParametersForm6 with an empty string and two Nothing
    ''' values.
    ''' </summary>
    Private Sub OpenReportParametersForm6(sender As Object, e As ItemClickEventArgs) Handles Button204.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143661411)) Then
                Dim frm As New ReportParametersForm6(String.Empty, Nothing, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Same as the handler above, but builds ReportParametersForm8.
    ''' </summary>
    Private Sub OpenReportParametersForm8(sender As Object, e As ItemClickEventArgs) Handles Button205.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143661454)) Then
                Dim frm As New ReportParametersForm8(String.Empty, Nothing, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Each ShowFilterDialog handler writes its own value into ControlTypeName and then passes it
    ''' as the fourth argument to OpenPrintPreview. It uses the same four False flags and final True
    ''' as ShowConfirmDialog, so the field must be set first.
    ''' </summary>
    Private Sub ShowFilterDialogA(sender As Object, e As ItemClickEventArgs) Handles Button206.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143661474)
        FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143661507)), DataAccess.ControlTypeName, False, False, False, False, True)
    End Sub
    ''' <summary>
    ''' Same as ShowFilterDialogA, with a different field value and translated title.
    ''' </summary>
    Private Sub ShowFilterDialogB(sender As Object, e As ItemClickEventArgs) Handles Button207.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143661058)
        FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143661183)), DataAccess.ControlTypeName, False, False, False, False, True)
    End Sub
    ''' <summary>
    ''' Same as ShowFilterDialogA, with a different field value and translated title.
    ''' </summary>
    Private Sub ShowFilterDialogC(sender As Object, e As ItemClickEventArgs) Handles Button208.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143661230)
        FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143660827)), DataAccess.ControlTypeName, False, False, False, False, True)
    End Sub
    ''' <summary>
    ''' Same as ShowFilterDialogA, with a different field value and translated title.
    ''' </summary>
    Private Sub ShowFilterDialogD(sender As Object, e As ItemClickEventArgs) Handles Button209.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143660880)
        FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143660933)), DataAccess.ControlTypeName, False, False, False, False, True)
    End Sub
    ''' <summary>
    ''' Same as ShowFilterDialogA, with a different field value and translated title.
    ''' </summary>
    Private Sub ShowFilterDialogE(sender As Object, e As ItemClickEventArgs) Handles Button210.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143661042)
        FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143660555)), DataAccess.ControlTypeName, False, False, False, False, True)
    End Sub
    ''' <summary>
    ''' Calls OpenLookUpSearch with Nothing, False, Nothing and 3.
    ''' </summary>
    Private Sub ShowSearchLookupFlagged(sender As Object, e As ItemClickEventArgs) Handles Button211.ItemClick
        FormLauncher.OpenLookUpSearch(Me, Nothing, False, Nothing, 3)
    End Sub
    Private Sub ShowListDialogFlagged(sender As Object, e As ItemClickEventArgs) Handles Button2122.ItemClick
        FormLauncher.OpenReportList(Me, Nothing, Nothing, String.Empty, True, False, False, False, True)
    End Sub
    Private Sub CloseDialogSet(sender As Object, e As ItemClickEventArgs) Handles Button213.ItemClick
        FormLauncher.ShowExportDialog(Me)
    End Sub
    Private Sub ShowSearchLookupOnly(sender As Object, e As ItemClickEventArgs) Handles Button214.ItemClick
        FormLauncher.OpenRepositoryLookUp(Me, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Calls OpenReportViewer, not OpenReportViewer2 as ShowOptionsDialog does, with one fixed
    ''' string between two empty strings.
    ''' </summary>
    Private Sub ShowPlainDialog(sender As Object, e As ItemClickEventArgs) Handles Button215.ItemClick
        FormLauncher.OpenReportViewer(Me, String.Empty, CallerVerifier.GetString2(-1142995010), String.Empty)
    End Sub
    Private Sub ShowConfirmDialogAlt(sender As Object, e As ItemClickEventArgs) Handles Button216.ItemClick
        FormLauncher.OpenPrintPreview(Me, String.Empty, CallerVerifier.GetString2(-1144295002), String.Empty, False, False, False, False, True)
    End Sub
    Private Sub ShowOcdDialogAlt(sender As Object, e As ItemClickEventArgs) Handles Button217.ItemClick
        FormLauncher.ShowChartPreview(Me, String.Empty, CallerVerifier.GetString2(-1144843258), String.Empty)
    End Sub
    Private Sub ShowInfoDialogAlt(sender As Object, e As ItemClickEventArgs) Handles Button218.ItemClick
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, CallerVerifier.GetString2(-1144199564), String.Empty)
    End Sub
    ''' <summary>
    ''' Unlike ShowInfoDialog, this sets the shared field and passes a translated title plus that
    ''' field as the last argument.
    ''' </summary>
    Private Sub ShowInfoDialogB(sender As Object, e As ItemClickEventArgs) Handles Button219.ItemClick
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143660650)
        FormLauncher.OpenReportTemplateAlt(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143693042)), DataAccess.ControlTypeName)
    End Sub
End Class
