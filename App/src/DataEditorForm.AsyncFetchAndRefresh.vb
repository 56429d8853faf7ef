' Holds three asynchronous workflows of the data editor form, each of which disables its button or
' shows a splash form and then restores the UI in a Finally block. RunSubmitAsync validates the
' rate against its default, converts the entered rates to integer hundredths, awaits the payment
' call and then, on success, awaits RunRefreshAsync. That refresh optionally runs an import, then
' optionally prints when the import succeeded. RunFetchAsync reads JSON settings keyed by
' _serviceId into _receiptInfo, exports a table with them and shows it in a grid form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json
Imports System.Threading.Tasks

Partial Class DataEditorForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Async Sub, so every exception must be handled here; the button stays disabled until the
    ''' Finally block re-enables it.
    ''' </summary>
    Private Async Sub RunFetchAsync()
        btnShowTransactions.Enabled = False
        Try
            ' If the lookup or the JSON deserialization fails, the Catch shows a ten-second alert
            ' and no export runs.
            Dim settings As String = SqlClauseBuilder.FindRowValue(TableLoader.TerminalSettingsTable, CallerVerifier.GetString2(-1144019153), _serviceId)
            _receiptInfo = JsonConvert.DeserializeObject(Of PaymentGateway2.PosSettings2)(settings, PaymentGateway2.JsonSettings)
            Dim table As DataTable = Await PaymentGateway2.ExportTableAsync(PaymentGateway2.GetProjectKey(ProjectId), _receiptInfo, OwnboxInMarketingSendMail, PasswordInMarketingSendMail)
            ' A new grid form is built only when ActivateOwnedForm returns False; AddOwnedForm
            ' then makes this form its owner.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142076124)) Then
                Dim resultForm As New ItemGridForm3(ParentId, ViewMode, String.Empty, CallerVerifier.GetString2(-1142076133), 1024, 728,
                                                    String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True,
                                                    Nothing, Nothing, Nothing, Nothing, table, _errorMessage)
                Me.AddOwnedForm(resultForm)
                resultForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144952994) & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
            btnShowTransactions.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Returns Task so RunSubmitAsync can await it; it catches its own exceptions, so the caller's
    ''' Catch never sees them.
    ''' </summary>
    Private Async Function RunRefreshAsync() As Task
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim processSucceeded As Boolean = False
            ' processSucceeded stays False when the import box is unchecked, so printing is
            ' skipped even if chkPrint is checked.
            If chkRunImport.Checked Then
                processSucceeded = Await DataImporter.RunFormWithOptionsAsync(Me, False, ParentId, False, False, Nothing, Nothing, True, Nothing, 2, Nothing, False, False, 0)
                ' The status text is reloaded from a scalar query keyed by ParentId only after a
                ' successful import.
                If processSucceeded Then txtStatus.Text = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144102554), CallerVerifier.GetString2(-1144100244)) &
                                                     CallerVerifier.GetString2(-1144346273) & ParentId)
                Refresh()
            End If
            If processSucceeded And chkPrint.Checked Then
                ReportContext.PrintJobRunner.RunPrintJob(Me, ParentId, False, False, True, 0D, 0D, True, True, True, True, String.Empty, String.Empty, 0, Nothing)
                picStatus.Image = ImageResources.GetBitmap1113()
                Refresh()
                ' The main form's report is refreshed only when the registry returns one.
                If ServiceRegistry.GetMainForm2() IsNot Nothing Then ServiceRegistry.GetMainForm2().RefreshReport()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144346048) & ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    Private Async Sub RunSubmitAsync(sender As Object, e As EventArgs) Handles btnSubmit.Click
        ' When the rate differs from its default, only Yes continues, and it first resets the rate
        ' to the default; No or Cancel abandons the submit.
        If txtRate.EditValue <> txtDefaultRate.EditValue Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1142076405), CallerVerifier.GetString2(-1142076038),
                                                          MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question,
                                                          MessageBoxDefaultButton.Button2) =
                DialogResult.Yes Then
                txtRate.EditValue = txtDefaultRate.EditValue
            Else
                Return
            End If
        End If

        ' Taken after the confirmation dialog, so time spent answering it is not counted.
        Dim startTime As Date = Now
        btnSubmit.Enabled = False
        Dim succeeded As Boolean = False
        Try
            ' Rates become integer hundredths, e.g. 1.25 gives 125; Convert.ToInt32 rounds halves
            ' to even, so 0.125 gives 12.
            Dim firstPercent As Integer = Convert.ToInt32(Convert.ToDecimal(txtRate.EditValue) * 100)
            Dim secondPercent As Integer = Convert.ToInt32(Convert.ToDecimal(txtSecondRate.EditValue) * 100)
            Dim limit As Integer = CInt(txtLimit.EditValue)
            ' The IIf arguments send 0 when read-only and 1 otherwise, and a delay of 60 when
            ' chkDelay is checked and 0 otherwise.
            succeeded = Await PaymentGateway2.ProcessPaymentAsync(ParentId, _serviceId, _stage, True, CInt(IIf(_isReadOnly, 0, 1)), firstPercent, secondPercent, limit, True, ViewMode, ItemId, txtReference.Text, Me,
                                 StatusLabel, StatusPictureEdit, memoDetails, OwnboxInMarketingSendMail,
                                 PasswordInMarketingSendMail, _pendingNote, CInt(IIf(chkDelay.Checked, 60, 0)), chkOption.Checked)

            ' RunRefreshAsync is awaited, so the Finally block below runs only after the import
            ' and print finish.
            If succeeded Then Await RunRefreshAsync()
        Catch ex As Exception
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144824241) & ex.Message.ToString, 10000)
        Finally
            btnSubmit.Enabled = True
            ' The elapsed seconds are shown rounded to two places, e.g. 3.14159 shows as 3.14.
            _elapsedTime = Now.Subtract(startTime)
            lblElapsed.Text = CallerVerifier.GetString2(-1142076079) & Math.Round(_elapsedTime.TotalSeconds, 2).ToString & CallerVerifier.GetString2(-1143076509)
            ' succeeded reflects only the payment result, so the form auto-closes even if the
            ' later import or print failed.
            If _autoPrint And succeeded Then Me.Close()
        End Try
    End Sub
End Class
