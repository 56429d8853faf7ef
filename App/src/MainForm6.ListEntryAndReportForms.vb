' Toolbar and navigation click handlers on the main host form open child windows or start actions.
' Most follow one pattern: show a wait form, ask FormLauncher.ActivateOwnedForm about an owned
' form identified by a key string, and otherwise create the form, register it as owned and show
' it. A Finally block then closes the wait form. The remaining handlers hand off to FormLauncher,
' DataImporter or other handlers.
Partial Public NotInheritable Class AppHost
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub OpenGridEditorForm9(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToolbarItem34.ItemClick


        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' A new instance is built only when ActivateOwnedForm returns False. Repeated clicks
            ' can therefore reach an already open window instead of creating another.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144889291)) Then

                Dim listForm As New GridEditorForm9(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                ' Registering the form as owned keeps it in front of this form and ties its
                ' minimizing and closing to this form.
                Me.AddOwnedForm(listForm)
                listForm.Show()
            End If

        Catch
        Finally
            ' Closing the wait form in Finally takes it down even when the lookup or construction
            ' throws, so it cannot stay on screen.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub OpenConfigurationForm(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles MenuButton14.ItemClick


        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143616119)) Then

                Dim configurationForm As New ConfigurationForm()
                Me.AddOwnedForm(configurationForm)
                configurationForm.Show()

            End If

        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Unlike its neighbours, this handler shows no wait form while the posting form is created.
    ''' </summary>
    Private Sub OpenPostingForm(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles NavItem1.ItemClick
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144886091)) Then

                Dim postingForm As New PostingForm(String.Empty)
                Me.AddOwnedForm(postingForm)
                postingForm.Show()

            End If
        Catch
        End Try
    End Sub


    Private Sub OpenDateRangeFilterForm(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles NavItem2.ItemClick

        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143616110)) Then

                Dim filterForm As New DateRangeFilterForm(Nothing, Nothing)
                Me.AddOwnedForm(filterForm)
                filterForm.Show()

            End If

        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

        End Try

    End Sub


    Private Sub RunAction(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles NavItem3.ItemClick

        Try

            ' The report viewer is opened through FormLauncher using only a key string, with empty
            ' strings for the other two text arguments.
            FormLauncher.OpenReportViewer3(Me, String.Empty, CallerVerifier.GetString2(-1144463979), String.Empty)

        Catch
        End Try
    End Sub

    Private Sub SearchLookUp(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles NavItem4.ItemClick
        ' Nothing is passed for both arguments, and no Try block surrounds the call, so any
        ' exception leaves this handler.
        FormLauncher.OpenLookUpForm(Me, Nothing, Nothing)
    End Sub

    Private Sub InvokeSearch(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintJobButton.ItemClick
        ' Another handler is called directly with Nothing as sender and event args, so it must not
        ' depend on them.
        OpenHistoryForm2(Nothing, Nothing)

    End Sub

    Private Sub InvokeLookUp(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button614.ItemClick
        ' The same direct call with Nothing as sender and event args applies to bxwj.
        bxwj(Nothing, Nothing)

    End Sub

    Private Sub RunWithProgress(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button615.ItemClick

        Try
            DataImporter.BeginImport(CallerVerifier.GetString2(-1143616129), True, Nothing)
        Catch ex As Exception
            ' This is the one handler that reports a failure: a prefix string plus the exception
            ' message goes to ShowTimedAlert with 10000 as its duration argument.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144096780) & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub OpenTextReplaceForm(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button616.ItemClick
        Try
            ' Show(Me) makes this form the owner.
            AppHost.AppHost.GetTextReplaceForm().Show(Me)


        Catch
        End Try

    End Sub

    Private Sub ShowSecondForm(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button617.ItemClick

        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Show(Me) sets this form as owner. The wait form covers the call to corn() and is
            ' closed in Finally.
            AppHost.AppHost.corn().Show(Me)
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

        End Try
    End Sub

    Private Sub ShowThirdForm(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles Button618.ItemClick


        Try
            ' No wait form is shown here, unlike ShowSecondForm.
            AppHost.AppHost.cotv().Show(Me)
        Catch
        End Try
    End Sub


End Class
