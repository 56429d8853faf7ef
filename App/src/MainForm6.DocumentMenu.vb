' Handles AppHost's ribbon and menu item clicks, each of which opens one window or report. Many
' handlers follow one path. They show a DevExpress wait form and ask
' FormLauncher.ActivateOwnedForm about a caption key. Only when that call returns False do they
' construct the form, register it with AddOwnedForm and show it, and the wait form is closed in a
' Finally either way. Other handlers show instances exposed on AppHost (coqr, cowc, covr, coqe,
' cotq, cork, SellerCommissionsForm), delegate to FormLauncher helpers, or forward to another
' handler or method with Nothing for the arguments. The handlers keep no state of their own.
Imports DevExpress.XtraBars

Partial Public NotInheritable Class AppHost
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Button479 opens RecordGridForm14 under the key "Cons. Cheque de Gerenciía", using the shape
    ''' described inside.
    ''' </summary>
    Private Sub OpenRecordGridForm14(sender As Object, e As ItemClickEventArgs) Handles Button479.ItemClick
        ' Every Open* handler in this file that opens its form itself, and ShowCovcWindow, repeats
        ' this shape: show the wait form, try to reuse an open window, else create, own and show
        ' one, and always close the wait form.
        Try
            ' The inner Catch is empty, so any exception from showing the wait form, the lookup,
            ' the constructor or Show is discarded and the click simply ends. Control then still
            ' passes to the outer Finally, which closes the wait form.
            Try
                ' Arguments follow the DevExpress ShowForm overload: parent Me, the WaitForm type,
                ' fade-in and fade-out both True, and a final False so that no exception is raised
                ' when a splash form is already open.
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                ' A True result means an existing window was found and activated, so nothing is
                ' constructed and repeated clicks do not build a second RecordGridForm14. False
                ' falls through to creation.
                If Not FormLauncher.ActivateOwnedForm(Me, "Cons. Cheque de Gerenciía") Then
                    ' The first argument is a GetString2 result for a fixed number that many
                    ' handlers here share. It is followed by two empty strings, the "Cargando ..."
                    ' text, three True flags and three Nothing values, which makes ten arguments.
                    Dim frm As New RecordGridForm14(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, "Cargando ...", True, True, True, Nothing, Nothing, Nothing)
                    ' AddOwnedForm makes AppHost the Owner before Show. The window then stays
                    ' above AppHost and is minimized and closed with it, which is why Show is
                    ' called here without an owner argument.
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            ' CloseForm(False) does not throw when no splash form is open. The Finally therefore
            ' completes even if ShowForm failed before the wait form appeared.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenRecordEditorForm22(sender As Object, e As ItemClickEventArgs) Handles Button480.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Imprimir Documento") Then
                    ' RecordEditorForm22 gets the same ten arguments as RecordGridForm14, under
                    ' the key "Imprimir Documento".
                    Dim frm As New RecordEditorForm22(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, "Cargando ...", True, True, True, Nothing, Nothing, Nothing)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenGridLookupForm2(sender As Object, e As ItemClickEventArgs) Handles Button481.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Desgloce recib") Then
                    ' GridLookupForm2 takes nine arguments, one trailing Nothing fewer than the
                    ' two constructors above.
                    Dim frm As New GridLookupForm2(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, "Cargando ...", True, True, True, Nothing, Nothing)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenRecordGridForm46(sender As Object, e As ItemClickEventArgs) Handles Button482.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Cuentas por Cobrar") Then
                    ' Same nine-argument shape as GridLookupForm2, looked up under "Cuentas por
                    ' Cobrar".
                    Dim frm As New RecordGridForm46(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, "Cargando ...", True, True, True, Nothing, Nothing)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenDataGridForm6(sender As Object, e As ItemClickEventArgs) Handles Button483.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Cuentas por Pagar") Then
                    ' Unlike the handlers above, two GetString2 results lead the list. A different
                    ' number comes first, and the number the other forms pass first moves to the
                    ' second slot, leaving only one empty string before "Cargando ...".
                    Dim frm As New DataGridForm6(CallerVerifier.GetString2(-1144266856), CallerVerifier.GetString2(-1144101327), String.Empty, "Cargando ...", True, True, True, Nothing, Nothing)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenDataGridForm12(sender As Object, e As ItemClickEventArgs) Handles Button484.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Bancos, Movimiento") Then
                    ' Same two-string lead as DataGridForm6 but with yet another first number. The
                    ' last two arguments are the integer 0 rather than Nothing.
                    Dim frm As New DataGridForm12(CallerVerifier.GetString2(-1144450016), CallerVerifier.GetString2(-1144101327), String.Empty, "Cargando ...", True, True, True, Nothing, 0, 0)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Button485 toggles nothing; it only brings the shared coqr window up, as explained inside.
    ''' </summary>
    Private Sub ShowCoqrWindow(sender As Object, e As ItemClickEventArgs) Handles Button485.ItemClick
        ' There is no wait form or Try here. A visible window is brought forward; otherwise any
        ' exception from Show goes back to the menu's click dispatch.
        If AppHost.coqr.Visible Then
            AppHost.coqr.Activate()
        Else
            AppHost.coqr.Show(Me)
        End If
    End Sub
    ''' <summary>
    ''' Button486 does the same for the shared cowc window.
    ''' </summary>
    Private Sub ShowCowcWindow(sender As Object, e As ItemClickEventArgs) Handles Button486.ItemClick
        ' This has the same visibility check and Show(Me) as the handler above, with no wait form
        ' and no exception handling.
        If AppHost.cowc.Visible Then
            AppHost.cowc.Activate()
        Else
            AppHost.cowc.Show(Me)
        End If
    End Sub
    Private Sub OpenGridPickerForm(sender As Object, e As ItemClickEventArgs) Handles Button487.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Inventario, Movimiento") Then
                    ' GridPickerForm takes the nine-argument shape with two empty strings, keyed
                    ' "Inventario, Movimiento".
                    Dim frm As New GridPickerForm(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, "Cargando ...", True, True, True, Nothing, Nothing)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub HandleNoOpClick(sender As Object, e As ItemClickEventArgs) Handles Button488.ItemClick
    End Sub

    Private Sub OpenDateRangeReportForm5(sender As Object, e As ItemClickEventArgs) Handles Button489.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Ajuste de existencias") Then
                    ' DateRangeReportForm5 is built with no arguments, unlike the parameterized
                    ' forms above. Button490 also reaches this handler through the shortcut below,
                    ' so both items run the same lookup under "Ajuste de existencias".
                    Dim frm As New DateRangeReportForm5
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Button490 runs the full Button489 path, wait form and reuse check included.
    ''' </summary>
    Private Sub OpenDateRangeReportForm5Shortcut(sender As Object, e As ItemClickEventArgs) Handles Button490.ItemClick
        ' OpenDateRangeReportForm5 never reads sender or e, so Nothing for both is accepted.
        OpenDateRangeReportForm5(Nothing, Nothing)
    End Sub
    Private Sub OpenRecordListForm17(sender As Object, e As ItemClickEventArgs) Handles Button491.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Recibo de fondos externos") Then
                    ' RecordListForm17 takes seven arguments: one GetString2 result, one empty
                    ' string, "Cargando ...", three True flags and a single Nothing.
                    Dim frm As New RecordListForm17(CallerVerifier.GetString2(-1144101327), String.Empty, "Cargando ...", True, True, True, Nothing)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' A single Try covers both the splash and the Show. The empty Catch discards an exception from
    ''' either, and Finally always closes the wait form.
    ''' </summary>
    Private Sub ShowCovrWindow(sender As Object, e As ItemClickEventArgs) Handles Button492.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' There is no reuse check here, so Show(Me) is called on the covr instance on every
            ' click, whether or not it is already on screen.
            AppHost.covr.Show(Me)
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenReportFilterForm9(sender As Object, e As ItemClickEventArgs) Handles Button493.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Recibos vs ND") Then
                    ' ReportFilterForm9 is constructed without arguments under the key "Recibos vs
                    ' ND".
                    Dim frm As New ReportFilterForm9
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ShowObjDialog(sender As Object, e As ItemClickEventArgs) Handles Button494.ItemClick
        ' This is one call into FormLauncher with no wait form or Try set up here, so an exception
        ' from the call reaches the click dispatch. The arguments are an empty string, the
        ' caption, another empty string and four False flags.
        FormLauncher.OpenFilteredReportWithWait(Me, String.Empty, "Planificador de Cobros", String.Empty, False, False, False, False)
    End Sub
    Private Sub ShowCoqeWindow(sender As Object, e As ItemClickEventArgs) Handles Button495.ItemClick
        Try
            ' coqe is shown with AppHost as owner, with no visibility check and no wait form. The
            ' empty Catch discards any exception that Show raises.
            AppHost.coqe.Show(Me)
        Catch
        End Try
    End Sub
    Private Sub OpenReportFilterForm4(sender As Object, e As ItemClickEventArgs) Handles Button496.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Planificador de pagos") Then
                    ' ReportFilterForm4 is built without arguments under "Planificador de pagos".
                    Dim frm As New ReportFilterForm4
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenDateRangeForm6(sender As Object, e As ItemClickEventArgs) Handles Button497.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Planif. Nómina") Then
                    ' DateRangeForm6 is built without arguments under "Planif. Nómina".
                    Dim frm As New DateRangeForm6
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenReportBuilderForm(sender As Object, e As ItemClickEventArgs) Handles Button498.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Liquidación Vacaciones") Then
                    ' ReportBuilderForm is built without arguments under "Liquidación Vacaciones".
                    Dim frm As New ReportBuilderForm
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenCodeGridForm(sender As Object, e As ItemClickEventArgs) Handles Button499.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Componente expediciones") Then
                    ' From here through ParameterListForm, the forms receive a GetString2 result
                    ' for a different number than the forms above, followed by a single empty
                    ' string rather than two.
                    Dim frm As New CodeGridForm(CallerVerifier.GetString2(-1144124964), String.Empty, "Cargando ...", True, True, True, Nothing, Nothing)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenRecordListForm(sender As Object, e As ItemClickEventArgs) Handles Button500.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Componente de ingresos") Then
                    ' RecordListForm gets seven arguments, ending in one Nothing, keyed
                    ' "Componente de ingresos".
                    Dim frm As New RecordListForm(CallerVerifier.GetString2(-1144124964), String.Empty, "Cargando ...", True, True, True, Nothing)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenGridDataForm2(sender As Object, e As ItemClickEventArgs) Handles Button501.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Regimen Fiscal") Then
                    ' GridDataForm2 and RecordListForm16 end with an extra False after the two
                    ' Nothing values, giving nine arguments in this group's shape.
                    Dim frm As New GridDataForm2(CallerVerifier.GetString2(-1144124964), String.Empty, "Cargando ...", True, True, True, Nothing, Nothing, False)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenRecordListForm16(sender As Object, e As ItemClickEventArgs) Handles Button502.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Anticipos de Clientes") Then
                    ' The same nine-argument shape as GridDataForm2, under "Anticipos de
                    ' Clientes".
                    Dim frm As New RecordListForm16(CallerVerifier.GetString2(-1144124964), String.Empty, "Cargando ...", True, True, True, Nothing, Nothing, False)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenRecordGridForm62(sender As Object, e As ItemClickEventArgs) Handles Button503.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Procesar solicitud anticipos") Then
                    ' RecordGridForm62 drops the trailing False, ending with two Nothing values.
                    Dim frm As New RecordGridForm62(CallerVerifier.GetString2(-1144124964), String.Empty, "Cargando ...", True, True, True, Nothing, Nothing)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub OpenParameterListForm(sender As Object, e As ItemClickEventArgs) Handles Button504.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Bancos, Tarifas de pago") Then
                    ' ParameterListForm ends with a single Nothing, like RecordListForm.
                    Dim frm As New ParameterListForm(CallerVerifier.GetString2(-1144124964), String.Empty, "Cargando ...", True, True, True, Nothing)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub ShowCovcWindow(sender As Object, e As ItemClickEventArgs) Handles Button505.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                ' The lookup key used here must keep identifying the AppHost.SellerCommissionsForm window, or each
                ' click repeats the AddOwnedForm and Show path.
                If Not FormLauncher.ActivateOwnedForm(Me, "Comisiones vendedor") Then
                    ' No window is constructed here. The instance exposed by AppHost.SellerCommissionsForm is owned
                    ' and shown each time the reuse check finds nothing.
                    AddOwnedForm(AppHost.SellerCommissionsForm)
                    ' Show is called without an owner argument because the preceding AddOwnedForm
                    ' has already made AppHost the owner of this instance.
                    AppHost.SellerCommissionsForm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Button506 opens a grid through FormLauncher with no wait form and no reuse check of its own.
    ''' </summary>
    Private Sub RunGridDialog(sender As Object, e As ItemClickEventArgs) Handles Button506.ItemClick
        Try
            Try
                ' OpenGridForm gets Me, two Nothing values and an empty string. The inner Catch
                ' discards any exception from the call.
                FormLauncher.OpenGridForm(Me, Nothing, Nothing, String.Empty)
            Catch
            End Try
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' The Button507 to Button513, Button515 and GetButtonItem31 handlers all call OpenChartPreview
    ''' with "Rotaciones" as the caption and differ only in the fourth argument. This one passes an
    ''' empty string there.
    ''' </summary>
    Private Sub RunFirstOcqAction(sender As Object, e As ItemClickEventArgs) Handles Button507.ItemClick
        FormLauncher.OpenChartPreview(Me, String.Empty, "Rotaciones", String.Empty)
    End Sub

    Private Sub RunSecondOcqAction(sender As Object, e As ItemClickEventArgs) Handles Button508.ItemClick
        ' The fourth argument selects "Carga operativa" under the same "Rotaciones" caption.
        FormLauncher.OpenChartPreview(Me, String.Empty, "Rotaciones", "Carga operativa")
    End Sub

    Private Sub RunThirdOcqAction(sender As Object, e As ItemClickEventArgs) Handles Button509.ItemClick
        ' The fourth argument selects "Tickets de evento" here.
        FormLauncher.OpenChartPreview(Me, String.Empty, "Rotaciones", "Tickets de evento")
    End Sub

    Private Sub RunFourthOcqAction(sender As Object, e As ItemClickEventArgs) Handles Button510.ItemClick
        ' The fourth argument selects "Programación" here.
        FormLauncher.OpenChartPreview(Me, String.Empty, "Rotaciones", "Programación")
    End Sub

    Private Sub RunFifthOcqAction(sender As Object, e As ItemClickEventArgs) Handles Button511.ItemClick
        ' The fourth argument selects "Notificaciones" here.
        FormLauncher.OpenChartPreview(Me, String.Empty, "Rotaciones", "Notificaciones")
    End Sub

    Private Sub RunSixthOcqAction(sender As Object, e As ItemClickEventArgs) Handles Button512.ItemClick
        ' The fourth argument selects "Descargas" here.
        FormLauncher.OpenChartPreview(Me, String.Empty, "Rotaciones", "Descargas")
    End Sub

    Private Sub RunSeventhOcqAction(sender As Object, e As ItemClickEventArgs) Handles Button513.ItemClick
        ' The fourth argument selects "Tickets de Descarga" here.
        FormLauncher.OpenChartPreview(Me, String.Empty, "Rotaciones", "Tickets de Descarga")
    End Sub

    ''' <summary>
    ''' Button514 sits among the chart items but calls OpenDashboard instead, with the caption
    ''' "Contactos de entrega" and an empty fourth argument.
    ''' </summary>
    Private Sub RunOctAction(sender As Object, e As ItemClickEventArgs) Handles Button514.ItemClick
        FormLauncher.OpenDashboard(Me, String.Empty, "Contactos de entrega", String.Empty)
    End Sub

    Private Sub RunEighthOcqAction(sender As Object, e As ItemClickEventArgs) Handles Button515.ItemClick
        ' The fourth argument selects "Ajustes"; this is the only chart handler wired to
        ' Button515.
        FormLauncher.OpenChartPreview(Me, String.Empty, "Rotaciones", "Ajustes")
    End Sub

    Private Sub RunNinthOcqAction(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem31.ItemClick
        ' The fourth argument selects "Seguimiento Trasiegos", wired to GetButtonItem31 rather
        ' than a numbered Button.
        FormLauncher.OpenChartPreview(Me, String.Empty, "Rotaciones", "Seguimiento Trasiegos")
    End Sub

    Private Sub RunOcuAction(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem32.ItemClick
        ' This calls OpenDashboardPage, a different FormLauncher method from the OpenDashboard
        ' call used by Button514.
        FormLauncher.OpenDashboardPage(Me, String.Empty, "Listas de inventariado", String.Empty)
    End Sub

    Private Sub RunObkDialog(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem33.ItemClick
        ' OpenSummaryReport receives the same argument shape as OpenFilteredReportWithWait for
        ' Button494: empty, caption, empty and four False flags.
        FormLauncher.OpenSummaryReport(Me, String.Empty, "Seg. Documental", String.Empty, False, False, False, False)
    End Sub

    ''' <summary>
    ''' GetButtonItem34, Button3 and Button4 all lead to this handler, so each of them runs the same
    ''' lookup under "Impresión de códigos".
    ''' </summary>
    Private Sub OpenReturnDocument(sender As Object, e As ItemClickEventArgs) Handles GetButtonItem34.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Impresión de códigos") Then
                    ' MainForm9 is constructed without arguments.
                    Dim frm As New MainForm9
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    Private Sub HandleReturnShortcutClick(sender As Object, e As ItemClickEventArgs) Handles Button3.ItemClick
        ' Nothing is passed for sender and e because OpenReturnDocument reads neither.
        OpenReturnDocument(Nothing, Nothing)
    End Sub
    Private Sub HandleReturnMenuClick(sender As Object, e As ItemClickEventArgs) Handles Button4.ItemClick
        ' This is the second of the two items forwarding to OpenReturnDocument, also with Nothing
        ' for both arguments.
        OpenReturnDocument(Nothing, Nothing)
    End Sub
    Private Sub OpenBrowseGridForm(sender As Object, e As ItemClickEventArgs) Handles Button5.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Anales Comerciales") Then
                    ' BrowseGridForm takes eight arguments: the shared GetString2 result, one
                    ' empty string, "Cargando ...", three True flags and two Nothing values.
                    Dim frm As New BrowseGridForm(CallerVerifier.GetString2(-1144101327), String.Empty, "Cargando ...", True, True, True, Nothing, Nothing)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenGridBrowserForm(sender As Object, e As ItemClickEventArgs) Handles Button6.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Declaraciones de retenciones") Then
                    ' GridBrowserForm uses the same eight-argument shape, under "Declaraciones de
                    ' retenciones".
                    Dim frm As New GridBrowserForm(CallerVerifier.GetString2(-1144101327), String.Empty, "Cargando ...", True, True, True, Nothing, Nothing)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenDataGridForm39(sender As Object, e As ItemClickEventArgs) Handles Button7.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Riesgo de clientes") Then
                    ' DataGridForm39 uses the same eight-argument shape, under "Riesgo de
                    ' clientes".
                    Dim frm As New DataGridForm39(CallerVerifier.GetString2(-1144101327), String.Empty, "Cargando ...", True, True, True, Nothing, Nothing)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub HandleBxamClick(sender As Object, e As ItemClickEventArgs) Handles Button8.ItemClick
        ' ExportReport is called with Nothing for both arguments, so it gets no click context from
        ' this path. No wait form or exception handling surrounds it.
        ExportReport(Nothing, Nothing)
    End Sub

    Private Sub HandleBxanClick(sender As Object, e As ItemClickEventArgs) Handles Button9.ItemClick
        ' RefreshRecordsFromDatabase runs directly from the click, with no wait form or exception
        ' handling around it.
        RefreshRecordsFromDatabase()
    End Sub

    Private Sub ShowCotqWindow(sender As Object, e As ItemClickEventArgs) Handles Button102.ItemClick
        Try
            ' cotq follows the coqe pattern: Show(Me) on every click, with no visibility check,
            ' and any exception is discarded by the empty Catch.
            AppHost.cotq.Show(Me)
        Catch
        End Try
    End Sub

    Private Sub OpenItemGridForm2(sender As Object, e As ItemClickEventArgs) Handles Button113.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Tickets de Cuadre") Then
                    ' ItemGridForm2 takes the nine-argument shape with two empty strings, like
                    ' GridLookupForm2, keyed "Tickets de Cuadre".
                    Dim frm As New ItemGridForm2(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, "Cargando ...", True, True, True, Nothing, Nothing)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub ShowCorkWindow(sender As Object, e As ItemClickEventArgs) Handles Button123.ItemClick
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' cork follows the covr pattern: the wait form is shown, Show(Me) is called without a
            ' reuse check, and Finally closes the wait form.
            AppHost.cork.Show(Me)
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenReportOptionsForm9(sender As Object, e As ItemClickEventArgs) Handles Button132.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Calendario de Dias Feriados") Then
                    ' ReportOptionsForm9 takes a single string, passed empty here, under the key
                    ' "Calendario de Dias Feriados".
                    Dim frm As New ReportOptionsForm9(String.Empty)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub OpenReportOptionsForm3(sender As Object, e As ItemClickEventArgs) Handles Button143.ItemClick
        Try
            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, "Traslado de Bodegas") Then
                    ' ReportOptionsForm3 also takes a single empty string, keyed "Traslado de
                    ' Bodegas".
                    Dim frm As New ReportOptionsForm3(String.Empty)
                    AddOwnedForm(frm)
                    frm.Show()
                End If
            Catch
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Class
