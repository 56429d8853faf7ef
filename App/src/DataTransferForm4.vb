' Provides a data-transfer screen. Most of its buttons ask for a Yes on a confirmation dialog,
' then either call a SalesReports routine or build a statement from CallerVerifier.GetString2
' fragments and run it. Every statement-running handler branches on DataAccess.IsLocalMode: local
' mode goes through DataAccess.ExecuteNonQueryReport with ConnectionString3, and the other mode
' goes through DataAccess2.ExecuteWithStatus. The Load handler has to run first, because it binds
' the four lookups whose EditValue the later handlers read. TransferButton_Click and RefreshCounts
' share the source and target search lookups, and RefreshCounts keeps the checkbox captions in
' step with the chosen source.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DataTransferForm4

    ''' <summary>
    ''' Runs only on a Yes. With YesNoCancel and Button2 as the default, pressing Enter picks No, so
    ''' nothing happens.
    ''' </summary>
    Private Sub ExitButton_Click(sender As Object, e As EventArgs) Handles ExitButton.Click
        If XtraMessageBox.Show(TranslationModule.Translate("Confermi l'operazione?"), TranslationModule.Translate("Conferma"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ' Local mode calls SubmitDailyJob with no arguments. Otherwise
            ' ProcessPendingWithProgress gets this form's ProgressBar, an empty string and True.
            If DataAccess.IsLocalMode Then
                SalesReports.SubmitDailyJob()
            Else
                SalesReports.ProcessPendingWithProgress(ProgressBar, String.Empty, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles Load. It checks the permission, then binds the lookups. Any exception becomes a
    ''' timed alert, and the Finally still translates the form.
    ''' </summary>
    Private Sub InitDef(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Feature 199 under the given key controls access to the screen. On refusal, the
            ' message shows the number followed by AppHelper.AppInfo.
            If Not MainMenuHelper.IsFeatureAllowed(199, "40_formodigi") Then
                XtraMessageBox.Show(TranslationModule.Translate("Permesso negato n. ") & 199 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate("ATTENZIONE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Close does not leave this handler, so the bindings below still run before the
                ' form actually closes.
                Me.Close()
            End If

            'Carica i dati
            SourceLookUp.Tag = CallerVerifier.GetString2(-1143842369)
            ' The Tag keeps the text that BindLookUpFromFile reads back through CStr, and 12 is
            ' passed as the last argument.
            GridHelper.BindLookUpFromFile(SourceLookUp, CStr(SourceLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
            ' Preselects the entry valued 1, so RunSourceButton_Click has a value to append even
            ' if the user never picks one.
            SourceLookUp.EditValue = 1

            ' suffix starts as one fragment and is swapped for another in local mode. It is
            ' spliced in just before the closing fragment of the search statement.
            Dim suffix As String = CallerVerifier.GetString2(-1143480538)
            If DataAccess.IsLocalMode Then suffix = CallerVerifier.GetString2(-1143480576)
            ' The search statement joins fixed fragments, DefaultBackgroundPath twice, one
            ' qualified path and six BuildDisplayText results. Each result is driven by a feature
            ' flag: FeatureOne, FeatureSeven, FeatureFour three times, then FeatureFive.
            SourceSearchLookUp.Tag = CallerVerifier.GetString2(-1143496461) &
                MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1143496486) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144118488) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143276779), CallerVerifier.GetString2(-1144100244)), CallerVerifier.GetString2(-1144046671), MainMenuHelper.FeatureOneEnabled, String.Empty) &
                CallerVerifier.GetString2(-1143496539) &
                MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316631), CallerVerifier.GetString2(-1144106143), MainMenuHelper.FeatureSevenEnabled, String.Empty) &
                CallerVerifier.GetString2(-1143496582) &
                MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316650), CallerVerifier.GetString2(-1144316162), MainMenuHelper.FeatureFourEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144066343) &
                MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316245), CallerVerifier.GetString2(-1144316228), MainMenuHelper.FeatureFourEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144066343) &
                MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144921261), CallerVerifier.GetString2(-1143259959), MainMenuHelper.FeatureFourEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144120393) &
                MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316305), CallerVerifier.GetString2(-1144184595), MainMenuHelper.FeatureFiveEnabled, String.Empty) &
                CallerVerifier.GetString2(-1144066343) & suffix & CallerVerifier.GetString2(-1143842067)
            ' Binds the grid-backed search lookup to the statement stored in its Tag. The same two
            ' fragments serve as the value and display arguments for both search lookups.
            GridHelper.BindSearchLookUpFromDatabase(SourceSearchLookUp, SourceSearchLookUp.Properties.View, CStr(SourceSearchLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)
            ' The auto-filter row follows a stored setting, with False passed as the fallback when
            ' nothing is stored.
            SourceSearchLookUp.Properties.View.OptionsView.ShowAutoFilterRow = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1144517607), False))

            ' The target reuses the source's statement, so both search lookups list the same
            ' items.
            TargetSearchLookUp.Tag = SourceSearchLookUp.Tag
            GridHelper.BindSearchLookUpFromDatabase(TargetSearchLookUp, TargetSearchLookUp.Properties.View, CStr(TargetSearchLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144046671), String.Empty, True, True)
            TargetSearchLookUp.Properties.View.OptionsView.ShowAutoFilterRow = CBool(DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1144517607), False))

            QueryLookUp.Tag = CallerVerifier.GetString2(-1143365955)
            ' No EditValue is set here. RunQueryButton_Click therefore appends whatever the user
            ' picked, and an empty string if nothing was picked.
            GridHelper.BindLookUpFromFile(QueryLookUp, CStr(QueryLookUp.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation sits in Finally, so it also runs after a binding error has been shown.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same pattern as the exit button: local mode calls SendQuickCheck, and the other
    ''' mode runs RunSendWithProgress on ProgressBar.
    ''' </summary>
    Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click
        If XtraMessageBox.Show(TranslationModule.Translate("Confermi l'operazione?"), TranslationModule.Translate("Conferma"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            If DataAccess.IsLocalMode Then
                SalesReports.SendQuickCheck()
            Else
                SalesReports.RunSendWithProgress(ProgressBar, String.Empty, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds one statement whose ending depends on two checkboxes. tra takes one of two fragments
    ''' from AllRecordsCheck, and IncludeHeadersCheck picks the middle and closing fragments.
    ''' </summary>
    Private Sub RunExportButton_Click(sender As Object, e As EventArgs) Handles RunExportButton.Click
        Try
            ' Any answer but Yes returns before a statement is built.
            If XtraMessageBox.Show(TranslationModule.Translate("Confermi l'operazione?"), TranslationModule.Translate("Conferma"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Return

            Dim tra As String = String.Empty
            If AllRecordsCheck.Checked Then tra = CallerVerifier.GetString2(-1144316631) Else tra = CallerVerifier.GetString2(-1144921618)
            ' With headers, local mode uses its own middle fragment and closing fragment, and the
            ' remote branch uses a different pair. For example, in local mode the result is
            ' prefix, first mode fragment, local middle fragment, tra, then the local closing
            ' fragment.
            If IncludeHeadersCheck.Checked Then
                If DataAccess.IsLocalMode Then
                    ' Inside this branch IsLocalMode is already True, so the IIf always yields its
                    ' first fragment.
                    DataAccess.ExecuteNonQueryReport(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144911342) & tra & CallerVerifier.GetString2(-1143842300), DataAccess.ConnectionString3, 30, True, False)
                Else
                    ' Here IsLocalMode is False, so the IIf yields its second fragment.
                    ' ExecuteWithStatus takes no connection string and gets an extra True.
                    DataAccess2.ExecuteWithStatus(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144910976) & tra & CallerVerifier.GetString2(-1143841841), 30, True, False, True)
                End If
            Else
                ' Without headers, both modes use the same middle fragment and end with tra,
                ' adding nothing after it.
                If DataAccess.IsLocalMode Then
                    DataAccess.ExecuteNonQueryReport(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144910976) & tra, DataAccess.ConnectionString3, 30, True, False)
                Else
                    DataAccess2.ExecuteWithStatus(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144910976) & tra, 30, True, False, True)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The caption follows the check state, and each variant is passed through Translate.
    ''' </summary>
    Private Sub AllRecordsCheck_CheckedChanged(sender As Object, e As EventArgs) Handles AllRecordsCheck.CheckedChanged
        If AllRecordsCheck.Checked Then
            AllRecordsCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143843724))
        Else
            AllRecordsCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143841899))
        End If
    End Sub

    ''' <summary>
    ''' Import. ReplaceExistingCheck adds Yes2 or No2 to the statement. Any exception is shown as a
    ''' timed alert.
    ''' </summary>
    Private Sub ImportButton_Click(sender As Object, e As EventArgs) Handles ImportButton.Click
        Try
            ' The prompt comes from its own fragment instead of the shared "Confermi
            ' l'operazione?" text.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143841970)), TranslationModule.Translate("Conferma"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                If DataAccess.IsLocalMode Then
                    ' The statement is the shared prefix, the mode fragment, the import fragment,
                    ' then Yes2 or No2. For example, checked in local mode gives prefix, first
                    ' mode fragment, import fragment, Yes2.
                    DataAccess.ExecuteNonQueryReport(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143841603) & IIf(ReplaceExistingCheck.Checked, DataAccess.Yes2, DataAccess.No2), DataAccess.ConnectionString3, 30, True, False)
                Else
                    DataAccess2.ExecuteWithStatus(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143841603) & IIf(ReplaceExistingCheck.Checked, DataAccess.Yes2, DataAccess.No2), 30, True, False, True)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Delete. DeleteDataCheck adds Yes2 or No2. Exceptions are shown as a timed alert, as in the
    ''' import.
    ''' </summary>
    Private Sub DeleteButton_Click(sender As Object, e As EventArgs) Handles DeleteButton.Click
        Try
            ' Only Yes proceeds, using a delete-specific prompt fragment.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143841658)), TranslationModule.Translate("Conferma"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                If DataAccess.IsLocalMode Then
                    ' Built the same way as the import statement, but with the delete fragment and
                    ' DeleteDataCheck choosing between Yes2 and No2.
                    DataAccess.ExecuteNonQueryReport(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143841329) & IIf(DeleteDataCheck.Checked, DataAccess.Yes2, DataAccess.No2), DataAccess.ConnectionString3, 30, True, False)
                Else
                    DataAccess2.ExecuteWithStatus(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143841329) & IIf(DeleteDataCheck.Checked, DataAccess.Yes2, DataAccess.No2), 30, True, False, True)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ViewLogButton_Click(sender As Object, e As EventArgs) Handles ViewLogButton.Click
        Try
            ' Shows the wait form before the lookup and creation of the child form, which might
            ' take a while.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' When ActivateOwnedForm returns False, a new RecordListForm20 is created.
            ' AddOwnedForm ties it to this form, so WinForms closes and minimizes it together with
            ' its owner.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144907566)) Then
                Dim newMDIChild As New RecordListForm20(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing)
                Me.AddOwnedForm(newMDIChild)
                newMDIChild.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Closing the wait form in Finally removes it even if creating or showing the child
            ' throws.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub RunSourceButton_Click(sender As Object, e As EventArgs) Handles RunSourceButton.Click
        Try
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143841365)), TranslationModule.Translate("Conferma"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                If DataAccess.IsLocalMode Then
                    ' Appends SourceLookUp.EditValue, which is 1 after Load, so by default the
                    ' statement ends in 1.
                    DataAccess.ExecuteNonQueryReport(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143841484) & SourceLookUp.EditValue, DataAccess.ConnectionString3, 30, True, False)
                Else
                    DataAccess2.ExecuteWithStatus(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143841484) & SourceLookUp.EditValue, 30, True, False, True)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub DataTransferForm4_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F9 only shows the permission message for 199, with an information icon and without
        ' AppInfo. It does not close anything.
        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate("Permesso negato n. ") & 199, TranslationModule.Translate("ATTENZIONE"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub SourceLookupButton_Click(sender As Object, e As EventArgs) Handles SourceLookupButton.Click
        ' Opens the search grid only when the source passes validation. CInt then needs EditValue
        ' to convert to a whole number.
        If GridHelper.ValidateSearchLookUpEdit(SourceSearchLookUp, String.Empty, False, False) Then
            FormLauncher.OpenLookUpSearchGrid(Me, CInt(SourceSearchLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, SourceSearchLookUp, CallerVerifier.GetString2(-1144101327), Nothing)
        End If
    End Sub

    Private Sub TargetLookupButton_Click(sender As Object, e As EventArgs) Handles TargetLookupButton.Click
        ' Same as the source button, applied to the target lookup.
        If GridHelper.ValidateSearchLookUpEdit(TargetSearchLookUp, String.Empty, False, False) Then
            FormLauncher.OpenLookUpSearchGrid(Me, CInt(TargetSearchLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, TargetSearchLookUp, CallerVerifier.GetString2(-1144101327), Nothing)
        End If
    End Sub

    Private Sub SourceSearchLookUp_Popup(sender As Object, e As EventArgs) Handles SourceSearchLookUp.Popup
        Try
            ' On each popup, the columns are regenerated from the data. The first column is
            ' hidden, the captions are translated and the widths are fitted.
            SourceSearchLookUp.Properties.PopulateViewColumns()
            ' If the view has no columns, Columns(0) throws and the catch shows the alert with the
            ' error prefix.
            SourceSearchLookUp.Properties.View.Columns(0).Visible = False
            TranslationModule.TranslateGridColumns(SourceSearchLookUp.Properties.View)
            SourceSearchLookUp.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            SourceSearchLookUp.Properties.View.BestFitColumns()
            SourceSearchLookUp.ShowPopup()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore durante l'esecuzione: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub TargetSearchLookUp_Popup(sender As Object, e As EventArgs) Handles TargetSearchLookUp.Popup
        Try
            ' Same sequence as the source popup, applied to the target lookup.
            TargetSearchLookUp.Properties.PopulateViewColumns()
            TargetSearchLookUp.Properties.View.Columns(0).Visible = False
            TranslationModule.TranslateGridColumns(TargetSearchLookUp.Properties.View)
            TargetSearchLookUp.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            TargetSearchLookUp.Properties.View.BestFitColumns()
            TargetSearchLookUp.ShowPopup()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Errore durante l'esecuzione: " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' After the confirmation and a check of both lookups, gathers up to three scripts, one for
    ''' each checked box, and runs them as one batch. On success it notifies both items and
    ''' refreshes the counts.
    ''' </summary>
    Private Sub TransferButton_Click(sender As Object, e As EventArgs) Handles TransferButton.Click
        Try
            If XtraMessageBox.Show(TranslationModule.Translate("Confermi l'operazione?"), TranslationModule.Translate("Conferma"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then Return

            ' Each failed check shows its own error and returns before any script is queued.
            If Not GridHelper.ValidateSearchLookUpEdit(SourceSearchLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143841045)), TranslationModule.Translate("ATTENZIONE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            If Not GridHelper.ValidateSearchLookUpEdit(TargetSearchLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143841110)), TranslationModule.Translate("ATTENZIONE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' If no box is checked, the list stays empty and is still passed to
            ' RunScriptsWithProgressAndSql.
            Dim List As New List(Of String)
            If SummaryCheck.Checked Then
                Dim oldPian As Integer = 0
                ' oldPian is read for the target's EditValue. A result of 0 stops the whole
                ' transfer, so even checked details and log scripts are not run.
                oldPian = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144355650), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1143841173) & TargetSearchLookUp.EditValue)
                If oldPian = 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Devi selezionare il corso della provenienza."), TranslationModule.Translate("ATTENZIONE"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
                ' The summary script embeds the target value, oldPian, then the source value, in
                ' that order. For example, target 5, oldPian 8 and source 3 give the fragments
                ' around 5, 8 and 3.
                List.Add(CallerVerifier.GetString2(-1143841264) & TargetSearchLookUp.EditValue & CallerVerifier.GetString2(-1143840832) & oldPian.ToString & CallerVerifier.GetString2(-1143840855) & SourceSearchLookUp.EditValue)
            End If
            If DetailsCheck.Checked Then
                ' Embeds the target then the source, using the same separator fragment as the
                ' summary script.
                List.Add(CallerVerifier.GetString2(-1143840847) & TargetSearchLookUp.EditValue & CallerVerifier.GetString2(-1143840855) & SourceSearchLookUp.EditValue)
            End If
            If LogCheck.Checked Then
                ' Built like the details script, with its own leading fragment.
                List.Add(CallerVerifier.GetString2(-1143840913) & TargetSearchLookUp.EditValue & CallerVerifier.GetString2(-1143840855) & SourceSearchLookUp.EditValue)
            End If
            ' Only a True result sends the notices and refreshes the counts. On False the captions
            ' keep their old numbers.
            If DataAccess2.RunScriptsWithProgressAndSql(Me, List, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
                ' Notices go out source first, then target, each through CInt of its EditValue.
                SalesReports.SendAmountNotice(CInt(SourceSearchLookUp.EditValue))
                SalesReports.SendAmountNotice(CInt(TargetSearchLookUp.EditValue))
                RefreshCounts()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the three checkbox captions as translated label, fragment, count, fragment, running
    ''' one scalar query per caption for the current source. If the source fails its check, nothing
    ''' changes.
    ''' </summary>
    Private Sub RefreshCounts()
        Try
            If GridHelper.ValidateSearchLookUpEdit(SourceSearchLookUp, String.Empty, False, False) Then
                ' DataAccess.BaseUrl holds each count statement just before it runs, so this
                ' method leaves it holding the third one.
                DataAccess.BaseUrl = CallerVerifier.GetString2(-1143840956) & SourceSearchLookUp.EditValue
                ' For example, a count of 12 gives the translated label, the opening fragment,
                ' "12", then the closing fragment.
                SummaryCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144023861)) & CallerVerifier.GetString2(-1144066716) & DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl).ToString & CallerVerifier.GetString2(-1144100262)
                DataAccess.BaseUrl = CallerVerifier.GetString2(-1143840997) & SourceSearchLookUp.EditValue
                DetailsCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144845480)) & CallerVerifier.GetString2(-1144066716) & DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl).ToString & CallerVerifier.GetString2(-1144100262)
                DataAccess.BaseUrl = CallerVerifier.GetString2(-1143856960) & SourceSearchLookUp.EditValue
                LogCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144216039)) & CallerVerifier.GetString2(-1144066716) & DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl).ToString & CallerVerifier.GetString2(-1144100262)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub SourceSearchLookUp_Validated(sender As Object, e As EventArgs) Handles SourceSearchLookUp.Validated
        ' Refreshes the captions for a newly chosen source. TransferButton_Click also calls this
        ' after a successful run.
        RefreshCounts()
    End Sub

    Private Sub ExportFileButton_Click(sender As Object, e As EventArgs) Handles ExportFileButton.Click
        ' Does not branch on IsLocalMode and has no Try, so an exception raised by
        ' SendFlaggedWithProgress is not caught in this handler.
        If XtraMessageBox.Show(TranslationModule.Translate("Confermi l'operazione?"), TranslationModule.Translate("Conferma"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            SalesReports.SendFlaggedWithProgress(True, ProgressBar, String.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Runs the predefined query chosen in QueryLookUp. Errors are shown as a timed alert.
    ''' </summary>
    Private Sub RunQueryButton_Click(sender As Object, e As EventArgs) Handles RunQueryButton.Click
        Try
            ' Uses the same prompt fragment as RunSourceButton_Click.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143841365)), TranslationModule.Translate("Conferma"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                If DataAccess.IsLocalMode Then
                    ' If no query is picked, & turns the Nothing EditValue into an empty string,
                    ' so the statement ends with the query fragment.
                    DataAccess.ExecuteNonQueryReport(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143857018) & QueryLookUp.EditValue, DataAccess.ConnectionString3, 30, True, False)
                Else
                    DataAccess2.ExecuteWithStatus(CallerVerifier.GetString2(-1144911323) & IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1143857018) & QueryLookUp.EditValue, 30, True, False, True)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

End Class
