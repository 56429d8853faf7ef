' Handles payment actions on the contact edit form. Changing the payment type reloads the terminal
' settings for the current profile and starts one of three async routines. The two payment buttons
' send a payment reference to a remote API through SubmitPaymentAsync. That method loads the
' order's data set, checks status columns whose names end in the payment mode, builds the request
' from form fields, posts it with a bearer token, and on success records the returned mark in the
' database. A details button activates or opens an owned report form.
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json

Partial Public NotInheritable Class ContactEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub OnPaymentTypeChanged(sender As Object, e As EventArgs)
        ' The settings row is found by ProfileId and deserialized into TerminalConfig on every
        ' change, so the routines below always get the key stored at that moment.
        Dim posDataString As String = SqlClauseBuilder.FindRowValue(TableLoader.TerminalSettingsTable, CallerVerifier.GetString2(-1144019153), ProfileId)
        TerminalConfig = JsonConvert.DeserializeObject(Of PaymentGateway2.PosSettings2)(posDataString, PaymentGateway2.JsonSettings)
        ' Only EditValue 1, 6 and 4 start a routine, and all three get the same controls and key;
        ' any other value loads settings but starts nothing.
        If LookUpEdit2.EditValue = 1 Then
            RunFirstAsync(TextEdit7, MemoEdit2, SimpleButton7, TerminalConfig.POS_1155_ApiKey)
        ElseIf LookUpEdit2.EditValue = 6 Then
            RunSecondAsync(TextEdit7, MemoEdit2, SimpleButton7, TerminalConfig.POS_1155_ApiKey)
        ElseIf LookUpEdit2.EditValue = 4 Then
            RunThirdAsync(TextEdit7, MemoEdit2, SimpleButton7, TerminalConfig.POS_1155_ApiKey)
        End If
    End Sub

    Private Sub OnCardPaymentClick(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        Try
            ' SubmitPaymentAsync is an Async Sub, so this Try sees only exceptions raised before
            ' its first Await; later failures are handled inside the method itself.
            SubmitPaymentAsync(2, SimpleButton10, TextEdit14)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error Add Product:" & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub OnCashPaymentClick(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Try
            SubmitPaymentAsync(1, SimpleButton9, TextEdit13)
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error Add Product:" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' PaymentMode picks the column suffix and the fields. With 1 it reads XrewseisStatus1,
    ''' SunoloXrewsh1 and FKEpixeirhsh1 plus TextEdit5, TextEdit2 and MemoEdit3. With 2 it reads the
    ''' columns ending in 2 plus TextEdit6, TextEdit7 and MemoEdit4.
    ''' </summary>
    Private Async Sub SubmitPaymentAsync(PaymentMode As Integer, Button As SimpleButton, ResultEdit As TextEdit)


        Try
            ' The button stays disabled after every early validation return; it is re-enabled only
            ' when the API reports failure or the mark update is not confirmed.
            Button.Enabled = False
            Dim TerminalData As System.Data.DataSet = DataImporter.LoadReportDataSet(OrderId, True, 2)
            If TerminalData Is Nothing Then
                GridHelper.ShowTimedAlert("Empty Sale" & CStr(OrderId) & " NO Transaction and Payment Method Pistis", 10000)
                Return
            End If
            ' Only row 0 of the EmptySale table is read. The sale must have CurrentStatus 5 and
            ' RequestSeatCount must be nonzero; any other CurrentStatus stops with the
            ' waiting-status message.
            Dim TerminalType As Integer = CInt(TerminalData.Tables("EmptySale").Rows(0)("CurrentStatus"))
            Dim StatusCode As Integer = LicenseManager.RequestSeatCount()
            If TerminalType = 5 Then
                If StatusCode = 0 Then
                    XtraMessageBox.Show("Selected Payment but Pos Terminal is EMPTY", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            Else
                XtraMessageBox.Show("Waiting Status is Full! Not Add Payment Method", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            Dim ProviderName As String = TerminalData.Tables("EmptySale").Rows(0)("XrewseisTransactionId").ToString
            If ProviderName = String.Empty Then
                XtraMessageBox.Show("EMPTY TransactionId on Sale aa", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            ElseIf {"0", "00000", "Timed Out!", "AUTHORIZATION CANCELLED"}.Contains(ProviderName) Then
                XtraMessageBox.Show("CAN'T Add Payment Method in Status CANCELED", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            Else
                DataImporter.LoadConfiguration()
            End If
            If AppHelper.IsNullOrEmptyValue(TerminalData.Tables("EmptySale").Rows(0)("XrewseisStatus" & PaymentMode.ToString)) Then
                XtraMessageBox.Show("EMPTY StatusFlag Status on Terminal", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' Only status 7 is accepted, and that same value is copied into PaymentType below, so
            ' each PaymentInfo sent carries type 7.
            If TerminalData.Tables("EmptySale").Rows(0)("XrewseisStatus" & PaymentMode.ToString) <> 7 Then
                XtraMessageBox.Show("CAN'T Add Payment on", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' A Nothing result is treated as the user cancelling, not as an error.
            Dim CurrentPosTerminalData As PaymentGateway2.CardPaymentDetails = PaymentGateway2.ParseTransactionRecord(CInt(TerminalData.Tables("EmptySale").Rows(0)("FKEpixeirhsh" & PaymentMode.ToString)), MemoEdit1.Text)
            If CurrentPosTerminalData Is Nothing Then
                GridHelper.ShowTimedAlert("You cancel add Payment Method", 10000)
                Return
            End If


            Dim PaymentRequest As New InvoiceModels.PaymentReference()


            ' CLng throws on non-numeric text in TextEdit12; the outer Catch reports it.
            PaymentRequest.mark = CLng(TextEdit12.Text)
            PaymentRequest.externalSystemId = TextEdit11.Text


            PaymentRequest.paymentinfo = New List(Of InvoiceModels.PaymentInfo)


            Dim PaymentInfo As New InvoiceModels.PaymentInfo()
            PaymentInfo.PaymentType = Convert.ToInt32(TerminalData.Tables("EmptySale").Rows(0)("XrewseisStatus" & PaymentMode.ToString))
            PaymentInfo.amount = CDec(TerminalData.Tables("EmptySale").Rows(0)("SunoloXrewsh" & PaymentMode.ToString))
            ' IIf evaluates both branches, which only reads two Text properties here.
            PaymentInfo.paymentMethodInfo = CStr(IIf(PaymentMode = 1, TextEdit5.Text, TextEdit6.Text))
            PaymentInfo.transactionId = CStr(IIf(PaymentMode = 1, TextEdit2.Text, TextEdit7.Text))
            PaymentInfo.signature = CStr(IIf(PaymentMode = 1, MemoEdit3.Text, MemoEdit4.Text))

            PaymentInfo.terminalId = CurrentPosTerminalData.POS_Trans_TerminalId
            PaymentRequest.paymentinfo.Add(PaymentInfo)


            If InvoiceModels.Settings.Parochos_URL_Api Is Nothing Then
                XtraMessageBox.Show("EMPTY Parochos Api Url", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' The first check runs with False; only if it fails is it retried with True, and the
            ' method stops when both fail.
            If Not InvoiceModels.EnsureTokenValid(False) Then
                If Not InvoiceModels.EnsureTokenValid(True) Then
                    XtraMessageBox.Show("CAN'T aquire Parochos Api Token", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            End If

            Dim ResponseBody As String = String.Empty

            Using Http As New HttpClient()

                Using Request As New HttpRequestMessage(HttpMethod.Post, PaymentGateway2.TrimTrailingSeparator(InvoiceModels.Settings.Parochos_URL_Api) & "/v2/api/pistis")


                    Request.Headers.Add("X-Parochos-Test-Mode", "application/json")
                    Request.Headers.Add("X-Parochos-App-Token", "YOUR_APP_TOKEN")
                    Request.Headers.Authorization = New AuthenticationHeaderValue("Bearer", InvoiceModels.Settings.Parochos_TokenAccess)
                    Dim RequestJson As String = JsonConvert.SerializeObject(PaymentRequest, PaymentGateway2.JsonSettings)

                    ' The request JSON is shown before sending, so it stays visible even if the
                    ' call fails.
                    MemoEdit5.Text = RequestJson
                    Request.Content = New StringContent(RequestJson, Encoding.UTF8, "application/json")

                    Dim Response As HttpResponseMessage = Await Http.SendAsync(Request)
                    ' A non-success status throws here and reaches the outer Catch with the button
                    ' still disabled.
                    Response.EnsureSuccessStatusCode()
                    ResponseBody = Await Response.Content.ReadAsStringAsync()

                End Using
            End Using


            If AppHelper.IsNullOrEmptyValue(ResponseBody) Then
                MemoEdit6.Text = "Empty Response!"
                Return
            End If


            Dim PaymentResult As InvoiceModels.ProcessingResult = Nothing
            PaymentResult = JsonConvert.DeserializeObject(Of InvoiceModels.ProcessingResult)(ResponseBody, PaymentGateway2.JsonSettings)
            ' A status of 1 counts as success; any other value shows the error message together
            ' with the raw response.
            If PaymentResult.status = 1 Then
                DataAccess.ControlTypeName = String.Format("Add Pistis Payment Data from Parochos Api, Terminal {0} Paiment Mark:{1} SaleId:", PaymentMode.ToString, AppHelper.EscapeQuotes(PaymentResult.paymentMark)) & CStr(OrderId)
                Dim ConfirmResult As Integer
                ' ConfirmResult starts at 0 and is read after the call. A value above zero counts
                ' as a confirmed update and keeps the button disabled. Otherwise the button is
                ' re-enabled so the payment can be tried again.
                DataAccess2.ExecuteNonQueryWithProgress(DataAccess.ControlTypeName, String.Empty, ConfirmResult, 30)
                If ConfirmResult > 0 Then
                    GridHelper.ShowWarningNotice("Add Mark on Mhxanh:" & PaymentResult.paymentMark)
                    Button.Enabled = False
                    ResultEdit.Text = PaymentResult.paymentMark
                Else
                    GridHelper.ShowTimedAlert("BUG! Mark UPDATE:" & PaymentResult.paymentMark, 10000)
                    Button.Enabled = True
                End If
            Else
                GridHelper.ShowTimedAlert("Problem on Parochos Api", 10000)
                MemoEdit6.Text = PaymentResult.errorMessage & vbNewLine & ResponseBody
                Button.Enabled = True
            End If


        Catch [Error] As Exception
            GridHelper.ShowTimedAlert("Error Add Pistis:" & [Error].Message.ToString, 10000)
        End Try

    End Sub

    Private Sub OnOpenDetailsClick(sender As Object, e As EventArgs)
        Try
            ' If a matching owned form is already open it is activated. Otherwise a new report for
            ' LookUpEdit1's value and OrderId is created and owned by this form. Any exception is
            ' swallowed silently.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142076449)) Then
                Dim detailsForm As New TransactionReportForm(CInt(LookUpEdit1.EditValue), OrderId)
                AddOwnedForm(detailsForm)
                detailsForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub


End Class
