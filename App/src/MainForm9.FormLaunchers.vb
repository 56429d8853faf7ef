' These handlers open child windows from MainForm9. Five of them share one pattern: show a wait
' form, ask FormLauncher to bring forward a window known by a key, and only when it returns False
' build a new window, make it owned and show it. Each of the five passes the same three
' CallerVerifier strings and flags to its constructor. If anything throws, the wait form is
' closed, the message is shown, and the Finally closes the wait form again. The other two handlers
' call a lookup dialog and a report viewer directly, without a wait form or error handling.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class MainForm9
    Inherits XtraForm

    ''' <summary>
    ''' When ActivateOwnedForm returns True no form is created; otherwise a new one is built, owned
    ''' and shown. The four openers below follow the same steps.
    ''' </summary>
    Private Sub OpenDataListForm(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The final False keeps this call from throwing if a wait form is already showing.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' The key string differs in each of the five openers, while the constructor arguments
            ' below are the same in all of them.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144895429)) Then
                Dim form As New RecordBrowserForm2(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                ' An owned form stays in front of this window and is minimized and closed together
                ' with it.
                Me.AddOwnedForm(form)
                form.Show()
            End If
        Catch ex As Exception
            ' The wait form is closed before the message box, so it is not left showing behind the
            ' modal message. The Finally call that follows then has nothing to close.
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            ' Runs on every path, including an exception while activating or building the form, so
            ' the wait screen never stays open. False keeps this call from throwing when no wait
            ' form is showing.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as OpenDataListForm, with its own key and RecordsForm as the new window.
    ''' </summary>
    Private Sub OpenSearchResultsForm(ByVal sender As Object, ByVal e As EventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144894357)) Then
                Dim form As New RecordsForm(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(form)
                form.Show()
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps again, building an InvoiceListForm when no window for this key is active.
    ''' </summary>
    Private Sub OpenInvoiceListForm(ByVal sender As Object, ByVal e As EventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144895138)) Then
                Dim form As New InvoiceListForm(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(form)
                form.Show()
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' There is no Try block, so an exception from OpenLookUpChildForm reaches the event's caller
    ''' instead of a message box.
    ''' </summary>
    Private Sub ShowLookupDialog(ByVal sender As Object, ByVal e As EventArgs)
        ' CType(Nothing, …) passes a typed Nothing for the LookUpEdit and RepositoryItemLookUpEdit
        ' parameters. 350, 600 and 70 are passed through unchanged.
        DataAccess2.OpenLookUpChildForm(Me, CallerVerifier.GetString2(-1143616297), CallerVerifier.GetString2(-1144409514), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1143616388), CType(Nothing, LookUpEdit), 350, 600, String.Empty, CType(Nothing, RepositoryItemLookUpEdit), 70)
    End Sub

    ''' <summary>
    ''' Same pattern, building a RecordEditorForm20.
    ''' </summary>
    Private Sub OpenCustomerForm(ByVal sender As Object, ByVal e As EventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144894718)) Then
                Dim form As New RecordEditorForm20(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(form)
                form.Show()
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, building a RecordGridForm16.
    ''' </summary>
    Private Sub OpenReportForm(ByVal sender As Object, ByVal e As EventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144895031)) Then
                Dim form As New RecordGridForm16(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                Me.AddOwnedForm(form)
                form.Show()
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            XtraMessageBox.Show(Me, ex.Message)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ShowInfoMessage(ByVal sender As Object, ByVal e As EventArgs)
        ' As in ShowLookupDialog, no wait form is shown and no exception is caught here. The
        ' viewer gets empty strings around one lookup string.
        FormLauncher.OpenReportViewer(Me, String.Empty, CallerVerifier.GetString2(-1142995010), String.Empty)
    End Sub

End Class
