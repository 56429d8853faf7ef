' Click handlers on the main host window that open report, list, lookup and editing windows, plus
' a toggle and a tick handler that drive a recurring report send. Most handlers follow one
' pattern: show a wait form, ask FormLauncher.ActivateOwnedForm about a key decoded by
' CallerVerifier.GetString2, and only when that returns False build the form, register it as owned
' by this window and show it, with the wait form closed in Finally. Three preview handlers write
' the shared DataAccess.BaseUrl before calling the launcher. ToggleCaptionState and
' RunBusyOperation share RefreshTimer, whose Enabled flag is the only schedule state kept here.
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils.Drawing
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraRichEdit

Partial Public NotInheritable Class AppHost
    Inherits XtraForm

    ''' <summary>
    ''' Opens RecordGridForm44 through the wait-form pattern. The keys -1144101327 and -1144004860
    ''' passed to the constructor here recur as arguments to most of the grid and editor
    ''' constructors below, so changing how one form reads them affects how those values are
    ''' supplied everywhere.
    ''' </summary>
    Private Sub OpenRecordGridForm44(sender As Object, e As ItemClickEventArgs) Handles Button333.ItemClick
        Try
            ' The final False asks the splash manager not to throw if a wait form is already
            ' showing, so a quick second click does not fault before the activation check runs.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' A True result means the launcher dealt with an existing window for this key, so no
            ' second instance is built; only a False result leads to construction.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144193212)) Then
                Dim cmdr As New RecordGridForm44(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                ' Registering the form as owned before Show keeps it above this window and lets it
                ' minimize and close together with the host.
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            ' Finally also runs after the empty Catch has dropped an exception from construction
            ' or Show, so the wait form never stays on screen after a failed open.
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Opens a lookup child window directly, with no wait form and no activation check. The caption
    ''' and the fourth string go through TranslationModule.Translate, while the two keys in between
    ''' are passed untranslated; the numbers are passed as given.
    ''' </summary>
    Private Sub ShowLookupPicker(sender As Object, e As ItemClickEventArgs) Handles Button334.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143603519)), CallerVerifier.GetString2(-1144673097), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1143603534)), Nothing, 350, 600, String.Empty, Nothing, 90)
    End Sub

    ''' <summary>
    ''' Builds a DateRangeReportForm8 with an empty first argument and Nothing for the other two,
    ''' guarded by its own launcher key.
    ''' </summary>
    Private Sub OpenCustomerList(sender As Object, e As ItemClickEventArgs) Handles Button335.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143603563)) Then
                Dim frm As New DateRangeReportForm8(String.Empty, Nothing, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Same wait-form pattern, building ReportFilterForm8 with the same argument shape as the form
    ''' above.
    ''' </summary>
    Private Sub OpenSupplierList(sender As Object, e As ItemClickEventArgs) Handles Button336.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144842397)) Then
                Dim cmdr As New ReportFilterForm8(String.Empty, Nothing, Nothing)
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Whatever FirstRegisteredForm returns is shown with this window as owner; no activation check
    ''' or AddOwnedForm call happens here.
    ''' </summary>
    Private Sub ShowFirstRegisteredForm(sender As Object, e As ItemClickEventArgs) Handles Button337.ItemClick
        AppHost.AppHost.FirstRegisteredForm().Show(Me)
    End Sub

    ''' <summary>
    ''' Passes an empty string before and after the decoded key, with no wait form.
    ''' </summary>
    Private Sub ShowInfoMessage(sender As Object, e As ItemClickEventArgs) Handles Button338.ItemClick
        FormLauncher.OpenFilteredReport(Me, String.Empty, CallerVerifier.GetString2(-1144199564), String.Empty)
    End Sub

    ''' <summary>
    ''' Same pattern as the list handlers above, building ReportFilterForm19 from an empty string
    ''' and two Nothing arguments.
    ''' </summary>
    Private Sub OpenProductList(sender As Object, e As ItemClickEventArgs) Handles Button339.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143603595)) Then
                Dim frm As New ReportFilterForm19(String.Empty, Nothing, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Shown with Me as owner, like the other AppHost form accessors except the one at
    ''' ShowCoviForm.
    ''' </summary>
    Private Sub ShowCoraForm(sender As Object, e As ItemClickEventArgs) Handles Button340.ItemClick
        AppHost.AppHost.CoraForm().Show(Me)
    End Sub

    Private Sub ShowCorbForm(sender As Object, e As ItemClickEventArgs) Handles Button341.ItemClick
        AppHost.AppHost.CorbForm().Show(Me)
    End Sub

    ''' <summary>
    ''' DataAccess.BaseUrl is assigned before the call because the same value is then handed to the
    ''' launcher, and the property keeps that value afterwards, so whichever of the three preview
    ''' buttons was clicked last decides what other readers of BaseUrl see.
    ''' </summary>
    Private Sub ExportWithFilter(sender As Object, e As ItemClickEventArgs) Handles Button3422.ItemClick
        DataAccess.BaseUrl = CallerVerifier.GetString2(-1143603632)
        ' Only this preview call goes through OpenPrintPreview, with the title translated and the
        ' flags passed as four False then True.
        FormLauncher.OpenPrintPreview(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143603209)), DataAccess.BaseUrl, False, False, False, False, True)
    End Sub

    ''' <summary>
    ''' Same ordering as ExportWithFilter: set the shared BaseUrl first, then open a filtered report
    ''' with a translated title and that same value.
    ''' </summary>
    Private Sub ShowReportPreview(sender As Object, e As ItemClickEventArgs) Handles Button3432.ItemClick
        DataAccess.BaseUrl = CallerVerifier.GetString2(-1143603398)
        FormLauncher.OpenFilteredReport(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143603435)), DataAccess.BaseUrl)
    End Sub

    ''' <summary>
    ''' Overwrites DataAccess.BaseUrl with its own key, replacing whatever the two preview handlers
    ''' above stored.
    ''' </summary>
    Private Sub ShowSecondaryPreview(sender As Object, e As ItemClickEventArgs) Handles Button344.ItemClick
        DataAccess.BaseUrl = CallerVerifier.GetString2(-1143619406)
        FormLauncher.OpenFilteredReport(Me, String.Empty, TranslationModule.Translate(CallerVerifier.GetString2(-1143619474)), DataAccess.BaseUrl)
    End Sub

    ''' <summary>
    ''' RecordSelectionForm takes a single empty string; the rest follows the wait-form pattern.
    ''' </summary>
    Private Sub OpenRecordSelectionForm(sender As Object, e As ItemClickEventArgs) Handles Button345.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144930188)) Then
                Dim cmdr As New RecordSelectionForm(String.Empty)
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' ReportForm2 is built with its parameterless constructor.
    ''' </summary>
    Private Sub OpenContactForm2(sender As Object, e As ItemClickEventArgs) Handles Button346.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143619529)) Then
                Dim cmdr As New ReportForm2
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Show is called without an owner here, so unlike the other AppHost forms this window is not
    ''' owned by the host and does not minimize or close with it.
    ''' </summary>
    Private Sub ShowCoviForm(sender As Object, e As ItemClickEventArgs) Handles Button347.ItemClick
        AppHost.AppHost.CoviForm().Show()

    End Sub

    ''' <summary>
    ''' RecordGridForm58 takes an extra empty string and a second Nothing compared with
    ''' RecordGridForm44.
    ''' </summary>
    Private Sub OpenRecordGridForm58(sender As Object, e As ItemClickEventArgs) Handles Button348.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144908805)) Then
                Dim cmdr As New RecordGridForm58(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Differs from ShowLookupPickerTwo only in the second key and the final number (46 here, 49
    ''' there); both share the translated caption and label keys.
    ''' </summary>
    Private Sub ShowLookupPickerOne(sender As Object, e As ItemClickEventArgs) Handles Button349.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143619568)), CallerVerifier.GetString2(-1144912598), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144074188)), Nothing, 350, 600, String.Empty, Nothing, 46)
    End Sub

    ''' <summary>
    ''' Same caption and label as ShowLookupPickerOne, with key -1144854856 and final number 49.
    ''' </summary>
    Private Sub ShowLookupPickerTwo(sender As Object, e As ItemClickEventArgs) Handles Button350.ItemClick
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1143619568)), CallerVerifier.GetString2(-1144854856), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144074188)), Nothing, 350, 600, String.Empty, Nothing, 49)
    End Sub

    ''' <summary>
    ''' DateRangeReportForm6 follows the same constructor shape as DateRangeReportForm8.
    ''' </summary>
    Private Sub OpenDateRangeReportForm6(sender As Object, e As ItemClickEventArgs) Handles Button351.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144793530)) Then
                Dim cmdr As New DateRangeReportForm6(String.Empty, Nothing, Nothing)
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' The only grid here built from two integers and nine True flags instead of the shared decoded
    ''' string arguments.
    ''' </summary>
    Private Sub OpenRecordGridForm21(sender As Object, e As ItemClickEventArgs) Handles Button3522.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144318385)) Then
                Dim cmdr As New RecordGridForm21(1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True)
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a print window with empty strings around the decoded key, with no wait form or
    ''' activation check.
    ''' </summary>
    Private Sub ShowNoticeDialog2(sender As Object, e As ItemClickEventArgs) Handles Button353.ItemClick
        FormLauncher.OpenReportPrint(Me, String.Empty, CallerVerifier.GetString2(-1143619113), String.Empty)
    End Sub

    ''' <summary>
    ''' No wait form, activation check or owner registration, so each click creates a separate,
    ''' unowned CallerIdForm.
    ''' </summary>
    Private Sub OpenCallerIdForm(sender As Object, e As ItemClickEventArgs) Handles Button354.ItemClick
        Dim cmdr As New CallerIdForm
        cmdr.Show()
    End Sub

    ''' <summary>
    ''' RecordGridForm55 adds a trailing Nothing compared with RecordGridForm44.
    ''' </summary>
    Private Sub OpenRecordGridForm55(sender As Object, e As ItemClickEventArgs) Handles Button355.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143495400)) Then
                Dim frm As New RecordGridForm55(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Shown with Me as owner, with no guard against repeated clicks in this handler.
    ''' </summary>
    Private Sub ShowCotsForm(sender As Object, e As ItemClickEventArgs) Handles Button356.ItemClick
        AppHost.AppHost.CotsForm().Show(Me)
    End Sub

    ''' <summary>
    ''' RecordGridForm45 ends with three empty strings after the two Nothing arguments.
    ''' </summary>
    Private Sub OpenRecordGridForm45(sender As Object, e As ItemClickEventArgs) Handles Button357.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144348254)) Then
                Dim frm As New RecordGridForm45(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing, String.Empty, String.Empty, String.Empty)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Passes the decoded key to ShowChartDesigner between two empty strings.
    ''' </summary>
    Private Sub ShowOceMessage(sender As Object, e As ItemClickEventArgs) Handles Button358.ItemClick
        FormLauncher.ShowChartDesigner(Me, String.Empty, CallerVerifier.GetString2(-1144843258), String.Empty)
    End Sub

    ''' <summary>
    ''' Same call shape as ShowOceMessage, aimed at ShowListDesigner with a different key.
    ''' </summary>
    Private Sub ShowOcgMessage(sender As Object, e As ItemClickEventArgs) Handles Button359.ItemClick
        FormLauncher.ShowListDesigner(Me, String.Empty, CallerVerifier.GetString2(-1143661735), String.Empty)
    End Sub

    ''' <summary>
    ''' ReportFilterForm12 uses its parameterless constructor.
    ''' </summary>
    Private Sub OpenReportFilterForm12(sender As Object, e As ItemClickEventArgs) Handles Button360.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144916110)) Then
                Dim cmdr As New ReportFilterForm12
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds ReportFilterForm18 with its parameterless constructor under its own launcher key.
    ''' </summary>
    Private Sub OpenChangePasswordForm(sender As Object, e As ItemClickEventArgs) Handles Button361.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144974941)) Then
                Dim cmdr As New ReportFilterForm18
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same launcher key and form type as OpenInvoiceListFromMenu, so clicking either
    ''' button after the other activates the already open window instead of building a second one.
    ''' </summary>
    Private Sub OpenInvoiceList(sender As Object, e As ItemClickEventArgs) Handles Button362.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143619174)) Then
                Dim cmdr As New DateRangeReportForm(String.Empty, Nothing, Nothing)
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Identical body to OpenInvoiceList, bound to a second button.
    ''' </summary>
    Private Sub OpenInvoiceListFromMenu(sender As Object, e As ItemClickEventArgs) Handles Button363.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143619174)) Then
                Dim cmdr As New DateRangeReportForm(String.Empty, Nothing, Nothing)
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' ReportFilterForm20 takes an empty string and two Nothing arguments.
    ''' </summary>
    Private Sub OpenReportFilterForm20(sender As Object, e As ItemClickEventArgs) Handles Button364.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144953313)) Then
                Dim cmdr As New ReportFilterForm20(String.Empty, Nothing, Nothing)
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub


    ''' <summary>
    ''' ReportParametersForm9 uses the same three-argument shape.
    ''' </summary>
    Private Sub OpenReportParametersForm9(sender As Object, e As ItemClickEventArgs) Handles Button365.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1145022319)) Then
                Dim cmdr As New ReportParametersForm9(String.Empty, Nothing, Nothing)
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' ReportFilterForm2, ReportFilterForm17 and ReportFilterForm22 each take a fourth True
    ''' argument beyond the usual three.
    ''' </summary>
    Private Sub OpenReportFilterForm2(sender As Object, e As ItemClickEventArgs) Handles Button366.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143619232)) Then
                Dim cmdr As New ReportFilterForm2(String.Empty, Nothing, Nothing, True)
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Same four-argument shape as ReportFilterForm2, with its own launcher key.
    ''' </summary>
    Private Sub OpenReportFilterForm17(sender As Object, e As ItemClickEventArgs) Handles Button367.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143619251)) Then
                Dim cmdr As New ReportFilterForm17(String.Empty, Nothing, Nothing, True)
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Same four-argument shape, with key -1143619243.
    ''' </summary>
    Private Sub OpenReportFilterForm22(sender As Object, e As ItemClickEventArgs) Handles Button368.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143619243)) Then
                Dim cmdr As New ReportFilterForm22(String.Empty, Nothing, Nothing, True)
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' InvoiceEditForm takes an extra leading decoded key before the shared arguments and a
    ''' trailing True.
    ''' </summary>
    Private Sub OpenLedgerForm(sender As Object, e As ItemClickEventArgs) Handles Button369.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144859187)) Then
                Dim frm As New InvoiceEditForm(CallerVerifier.GetString2(-1144340747), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, True)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors OpenLedgerForm with GridEditForm4 and leading key -1144439452.
    ''' </summary>
    Private Sub OpenGridEditForm4Full(sender As Object, e As ItemClickEventArgs) Handles Button370.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144869619)) Then
                Dim frm As New GridEditForm4(CallerVerifier.GetString2(-1144439452), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, True)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' DataBrowserForm2 takes the same seven arguments as RecordGridForm44.
    ''' </summary>
    Private Sub OpenDataBrowserForm2(sender As Object, e As ItemClickEventArgs) Handles Button371.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143684323)) Then
                Dim cmdr As New DataBrowserForm2(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' GridEditorForm18 uses that same seven-argument shape.
    ''' </summary>
    Private Sub OpenGridEditorForm18(sender As Object, e As ItemClickEventArgs) Handles Button372.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143497510)) Then
                Dim cmdr As New GridEditorForm18(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Also reached through Button98, so both buttons share this launcher key and open one window
    ''' between them.
    ''' </summary>
    Private Sub OpenReportList(sender As Object, e As ItemClickEventArgs) Handles Button373.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144910588)) Then
                Dim cmdr As New GridEditorForm12(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' OpenReportList never reads sender or e, so Nothing is passed for both.
    ''' </summary>
    Private Sub OpenReportListShortcut(sender As Object, e As ItemClickEventArgs) Handles Button98.ItemClick
        OpenReportList(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Also reached through Button100 by way of OpenRecordGridForm22Shortcut.
    ''' </summary>
    Private Sub OpenRecordGridForm22(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem03.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144854981)) Then
                Dim frm As New RecordGridForm22(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub OpenRecordGridForm22Shortcut(sender As Object, e As ItemClickEventArgs) Handles Button100.ItemClick
        ' This delegates to OpenRecordGridForm22. The target ignores both arguments, so Nothing is
        ' passed.
        OpenRecordGridForm22(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' ControlsForm uses its parameterless constructor.
    ''' </summary>
    Private Sub OpenControlsForm(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem05.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143705510)) Then
                Dim cmdr As New ControlsForm
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' RecordEditForm8 uses the nine-argument shape shared with RecordGridForm22.
    ''' </summary>
    Private Sub OpenRecordEditForm8(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem06.ItemClick
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144671749)) Then
                Dim cmdr As New RecordEditForm8(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(cmdr)
                cmdr.Show()
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Delegates to RunUpdate, passing Nothing for both arguments.
    ''' </summary>
    Private Sub OpenMemberFormShortcut(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem07.ItemClick
        RunUpdate(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' No wait form here; the empty Catch drops any exception from CotrForm or Show without a
    ''' message.
    ''' </summary>
    Private Sub ShowCotrForm2(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem08.ItemClick
        Try
            AppHost.AppHost.CotrForm().Show(Me)
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' RefreshTimer.Enabled is the state being flipped, and the caption is rewritten to match. For
    ''' example, a click while the timer runs sets Enabled to False and the caption from key
    ''' -1143665173; the next click sets it back to True with the caption from key -1144227339.
    ''' </summary>
    Private Sub ToggleCaptionState(sender As Object, e As ItemClickEventArgs) Handles ScheduleStatusItem.ItemClick
        If RefreshTimer.Enabled Then
            RefreshTimer.Enabled = False
            ScheduleStatusItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1143665173))
        Else
            RefreshTimer.Enabled = True
            ScheduleStatusItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144227339))
        End If
    End Sub

    ''' <summary>
    ''' The timer is disabled first so that no further Tick is raised while the send runs. Finally
    ''' turns it back on, so the schedule resumes after a failed send too, and a failure is reported
    ''' through a timed alert instead of being raised.
    ''' </summary>
    Private Sub RunBusyOperation(sender As Object, e As EventArgs) Handles RefreshTimer.Tick
        Try
            RefreshTimer.Enabled = False
            ReportSender.SendConfiguredReport(Me, True)
        Catch ex As Exception
            ' The message is shown through GridHelper.ShowTimedAlert with the value 10000 and is
            ' not rethrown.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            RefreshTimer.Enabled = True
        End Try
    End Sub

End Class
