' Ribbon item click handlers on the main host form that open the application's other windows. Most
' follow one pattern: show a DevExpress WaitForm, call FormLauncher.ActivateOwnedForm with this
' form and a per-window key, and only when that returns False build a new form, add it to this
' form's owned forms and show it modelessly, with Finally closing the wait form. Other handlers
' show shared instances held on AppHost.AppHost, start an external target chosen by
' GetActiveIndex, or check DataAccess.IsDirty or RemoteSync.IsDisabled first. Because every new
' window is registered with AddOwnedForm, the owned-form list and the key are what link a later
' click to a window that is already open.
Imports DevExpress.DirectX.Common.Direct2D
Imports DevExpress.Utils
Imports DevExpress.Utils.Commands
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Net.Mail
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Net.Mime
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Windows.Forms

Partial Public NotInheritable Class AppHost
    Inherits XtraForm

    ''' <summary>
    ''' Shows the shared cout instance with this form as owner, so it does not create a new window.
    ''' No lookup key is involved. Any exception from Show is caught and discarded, so the click
    ''' ends silently.
    ''' </summary>
    Private Sub ShowCoutWindow(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button409.ItemClick
        Try
            AppHost.AppHost.cout.Show(Me)
        Catch : End Try
    End Sub

    ''' <summary>
    ''' This is the only splash handler here that reports a failure. Its Catch passes the exception
    ''' message and the value 10000 to GridHelper.ShowTimedAlert, and Finally still closes the wait
    ''' form.
    ''' </summary>
    Private Sub ShowCorwWindowWithSplash(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button410.ItemClick
        Try
            ' The wait form is shown before the shared corw instance is shown, so it covers the
            ' time that call takes. The arguments are the parent form, the wait form type,
            ' fade-in, fade-out, and False for not throwing if a wait form is already open.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            AppHost.AppHost.corw.Show(Me)
        Catch ex As Exception : GridHelper.ShowTimedAlert(ex.Message.ToString, 10000) : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub
    ''' <summary>
    ''' Runs without a wait form or a Try block, so any exception from the key lookup or the
    ''' constructor reaches the ribbon's click event. A new RecordGridForm43 is built only when
    ''' ActivateOwnedForm returns False.
    ''' </summary>
    Private Sub OpenRecordGridForm43(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button411.ItemClick
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143145988)) Then : Dim sms As New RecordGridForm43(CallerVerifier.GetString2(-1144427983), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing) : Me.AddOwnedForm(sms) : sms.Show() : End If
    End Sub
    Private Sub OpenConnectionSettingsForm(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button412.ItemClick
        ' ConnectionSettingsForm takes no constructor arguments, unlike most forms opened here.
        ' Its key is tested before a new instance is created.
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143619267)) Then : Dim sms As New ConnectionSettingsForm
        Me.AddOwnedForm(sms) : sms.Show() : End If
    End Sub
    Private Sub OpenGridEditorForm5(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button413.ItemClick
        ' GridEditorForm5 gets two String.Empty arguments and two Nothing arguments. It shares the
        ' third argument with most record forms in this file.
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144670999)) Then : Dim sms As New GridEditorForm5(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing) : Me.AddOwnedForm(sms) : sms.Show() : End If

    End Sub

    ''' <summary>
    ''' Same shape as the corw handler, except its Catch is empty. A failure to show the shared covz
    ''' instance is discarded and produces no message, while Finally still closes the wait form.
    ''' </summary>
    Private Sub ShowCovzWindowWithSplash(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button414.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            AppHost.AppHost.covz.Show(Me)
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub

    Private Sub OpenDateRangeReportForm7(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BeFormButton.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' DateRangeReportForm7 is built with an empty string and two Nothing values. If the
            ' key lookup returns True, nothing is constructed and the wait form only flashes
            ' before Finally closes it.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143619326)) Then : Dim sms As New DateRangeReportForm7(String.Empty, Nothing, Nothing) : Me.AddOwnedForm(sms) : sms.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub
    ''' <summary>
    ''' Starts one of two targets through Process.Start. The choice depends only on whether
    ''' GetActiveIndex returns exactly 0, so any other value, negatives included, picks the second
    ''' target.
    ''' </summary>
    Private Sub OpenHelpLink2(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button415.ItemClick
        ' Without a Try block, an exception from Process.Start, such as a target that cannot be
        ' launched, leaves this handler uncaught.
        If GetActiveIndex() = 0 Then : Process.Start(CallerVerifier.GetString2(-1143618833)) : Else : Process.Start(CallerVerifier.GetString2(-1143618852)) : End If
    End Sub

    ''' <summary>
    ''' Shows the shared coqs instance owned by this form, with no wait form and no Try. Whatever
    ''' state that single instance is in carries over between clicks.
    ''' </summary>
    Private Sub ShowCoqsWindow(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button416.ItemClick
        AppHost.AppHost.coqs.Show(Me)


    End Sub
    ''' <summary>
    ''' Has the same body as OpenHelpLink2 and passes the same two keys, so both ribbon items open
    ''' the same target for a given GetActiveIndex value. A change to one of them has to be repeated
    ''' in the other.
    ''' </summary>
    Private Sub OpenSupportLink(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button417.ItemClick
        If GetActiveIndex() = 0 Then : Process.Start(CallerVerifier.GetString2(-1143618833)) : Else : Process.Start(CallerVerifier.GetString2(-1143618852)) : End If

    End Sub
    Private Sub OpenAttributeGroupForm(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button418.ItemClick
        ' AttributeGroupForm is opened with the full splash pattern written on one line. The
        ' Finally is what closes the wait form even when the lookup or the constructor throws.
        Try : DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False) : If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143144517)) Then : Dim r As New AttributeGroupForm(CallerVerifier.GetString2(-1144429549), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If : Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try : End Sub

    Private Sub OpenRecordGridForm28(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button419.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The key given to ActivateOwnedForm is separate from the constructor arguments.
            ' Several forms here share the first and third constructor values, but each form type
            ' needs its own key, or two different items would bring up the same window.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143146386)) Then : Dim r As New RecordGridForm28(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub

    Private Sub OpenDataGridForm30(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button420.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' DataGridForm30 takes two trailing Nothing arguments, where the RecordGridForm
            ' handlers take one. Constructor arity differs per form type, so arguments cannot be
            ' copied blindly between handlers.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143146119)) Then : Dim r As New DataGridForm30(CallerVerifier.GetString2(-1144429920), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub

    Private Sub OpenLookupGridForm(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button421.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Same pattern for LookupGridForm. The wait form is opened before the key lookup, so
            ' it also appears briefly when an existing window is only brought forward.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143146426)) Then : Dim r As New LookupGridForm(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub

    Private Sub OpenRecordsForm10(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button422.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' RecordsForm10 gets its own first argument, while the second and third follow the
            ' common pattern. Exceptions are swallowed by the empty Catch, and Finally closes the
            ' wait form.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143159392)) Then : Dim r As New RecordsForm10(CallerVerifier.GetString2(-1144428399), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub

    Private Sub OpenRecordListForm19(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button423.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Same pattern for RecordListForm19, with a single trailing Nothing.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143146460)) Then : Dim r As New RecordListForm19(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub

    Private Sub OpenManufacturerGridForm(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button424.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' ManufacturerGridForm uses a key and a first argument of its own. Finally closes the
            ' wait form whichever branch ran.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208727)) Then : Dim r As New ManufacturerGridForm(CallerVerifier.GetString2(-1144234385), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub

    Private Sub OpenGridEditorForm15(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button425.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Same pattern for GridEditorForm15, with two trailing Nothing arguments.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143161945)) Then : Dim r As New GridEditorForm15(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub
    Private Sub OpenDataGridForm29(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button426.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' DataGridForm29 takes a first argument of its own and one trailing Nothing.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143083859)) Then : Dim r As New DataGridForm29(CallerVerifier.GetString2(-1144425617), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub
    Private Sub OpenGridForm4(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button427.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Same pattern for GridForm4.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143131692)) Then : Dim r As New GridForm4(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub
    Private Sub OpenWeightClassForm(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button428.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' WeightClassForm follows the same structure as ManufacturerGridForm and
            ' LengthClassForm, each with its own key and first argument.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208700)) Then : Dim r As New WeightClassForm(CallerVerifier.GetString2(-1144234482), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub
    Private Sub OpenRecordGridForm40(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button429.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Same pattern for RecordGridForm40.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143146324)) Then : Dim r As New RecordGridForm40(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub
    Private Sub OpenLengthClassForm(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button430.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Same pattern for LengthClassForm.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208664)) Then : Dim r As New LengthClassForm(CallerVerifier.GetString2(-1144234065), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub
    Private Sub OpenRecordEditorForm10(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button431.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Same pattern for RecordEditorForm10, with one trailing Nothing.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143146355)) Then : Dim r As New RecordEditorForm10(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub
    Private Sub OpenEntryGridForm(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button432.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Same pattern for EntryGridForm.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208643)) Then : Dim r As New EntryGridForm(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub
    Private Sub OpenTaxClassForm(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button433.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Same pattern for TaxClassForm, with one trailing Nothing.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144209128)) Then : Dim r As New TaxClassForm(CallerVerifier.GetString2(-1144250294), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub
    Private Sub OpenBbaDialog3(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button434.ItemClick
        ' The branch depends on DataAccess.IsDirty. When it is True, the shared coqn instance is
        ' reused and shown modelessly, and only if its key lookup returns False. When it is False,
        ' a fresh SaveSlotForm is built each time and shown with ShowDialog, which blocks this
        ' handler until that dialog closes. No wait form is used, and both Catch and Finally are
        ' empty.
        Try : If DataAccess.IsDirty Then : If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144304066)) Then : Me.AddOwnedForm(AppHost.AppHost.coqn) : AppHost.AppHost.coqn.Show() : End If : Else : Dim r As New SaveSlotForm(False) : Me.AddOwnedForm(r) : r.ShowDialog() : End If : Catch : Finally : End Try : End Sub
    Private Sub OpenDataGridForm5(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button435.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' DataGridForm5 takes a different constructor shape: the numbers 1024 and 728, two
            ' empty strings, then nine True flags. CheckedRowsForm, MainForm4 and GridForm2 below
            ' take the same leading arguments.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144306245)) Then : Dim r As New DataGridForm5(1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub
    Private Sub OpenCheckedRowsForm(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button436.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' CheckedRowsForm receives exactly the same argument list as DataGridForm5 but is
            ' tracked under its own key.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144291549)) Then : Dim r As New CheckedRowsForm(1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub
    Private Sub OpenMainForm4(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button437.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' MainForm4 adds a trailing String.Empty after the nine flags.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143139387)) Then : Dim r As New MainForm4(1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, String.Empty) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub

    Private Sub OpenCorvWindowWithWaitCursor(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles CorvWindowButton.ItemClick
        ' This handler shows a wait cursor instead of a splash form. Restoring the cursor relies
        ' on the code between these two assignments returning normally.
        Me.Cursor = Cursors.WaitCursor
        ' GetOptionsForm is a shared instance, not a new form. It is added as an owned window only
        ' when ActivateOwnedForm finds no existing match.
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143172880)) Then : Me.AddOwnedForm(AppHost.AppHost.GetOptionsForm) : AppHost.AppHost.GetOptionsForm.Show() : End If
        ' Sets the cursor to Arrow directly rather than to any value saved before the wait cursor.
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub OpenBatchCopyForm(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button438.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' BatchCopyForm takes a single string, passed empty here.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143136556)) Then : Dim r As New BatchCopyForm(String.Empty) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub
    Private Sub OpenRecordEditForm11(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button439.ItemClick
        ' There is no wait form or Try here. The final constructor argument is the integer 0
        ' instead of a second Nothing.
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208720)) Then : Dim r As New RecordEditForm11(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, 0) : Me.AddOwnedForm(r) : r.Show() : End If
    End Sub
    Private Sub OpenSettingsForm10(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button440.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' SettingsForm10 is built with no arguments under the usual splash pattern.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143155685)) Then : Dim r As New SettingsForm10 : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub
    Private Sub OpenReportParametersForm3(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button441.ItemClick
        ' Opens ReportParametersForm3 with an empty string and two Nothing values. The same key
        ' and constructor call appear in OpenAnbFormWithSplashAlt.
        Try : DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False) : If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143618936)) Then : Dim r As New ReportParametersForm3(String.Empty, Nothing, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If : Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try : End Sub
    ''' <summary>
    ''' This uses the same lookup key and form type as OpenReportParametersForm3, so both ribbon items
    ''' activate one shared window, not two.
    ''' </summary>
    Private Sub OpenAnbFormWithSplashAlt(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button442.ItemClick
        Try : DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False) : If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143618936)) Then : Dim r As New ReportParametersForm3(String.Empty, Nothing, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If : Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try : End Sub
    Private Sub OpenFileScanForm(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button443.ItemClick
        ' FileScanForm is built with no arguments under the usual splash pattern, written on one
        ' line.
        Try : DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False) : If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143308793)) Then : Dim r As New FileScanForm : Me.AddOwnedForm(r) : r.Show() : End If : Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try : End Sub
    ''' <summary>
    ''' Has a Try without a wait form. Exceptions from the lookup or the LauncherForm constructor
    ''' are discarded.
    ''' </summary>
    Private Sub OpenLauncherForm(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button444.ItemClick
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143150434)) Then : Dim r As New LauncherForm : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : End Try
    End Sub
    Private Sub OpenRecordGridForm18(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles Button445.ItemClick
        Try
            ' Same Try-only shape for RecordGridForm18, with two trailing Nothing arguments.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143146469)) Then : Dim r As New RecordGridForm18(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : End Try
    End Sub
    Private Sub OpenAhlFormWithLicenseCheck(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles GetButtonItem09.ItemClick
        Try
            ' When RemoteSync.IsDisabled is True, a translated message with a stop icon is shown
            ' and the handler returns before any wait form is opened. That Return still runs
            ' Finally, and passing False to CloseForm keeps it from throwing when no wait form is
            ' open.
            If RemoteSync.IsDisabled Then : XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143169676)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Hand) : Return : End If
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' GridForm2 is built with the same argument list as MainForm4. It is reached only
            ' after the RemoteSync check passes and the wait form is open.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143122023)) Then : Dim r As New GridForm2(1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, String.Empty) : Me.AddOwnedForm(r) : r.Show() : End If
        Catch : Finally : DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False) : End Try
    End Sub
End Class
