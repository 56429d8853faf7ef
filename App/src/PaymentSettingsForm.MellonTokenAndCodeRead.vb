' Fetches a customer access and refresh token pair for the Mellon POS settings, stores each token
' and its timestamp in the cached config and mirrors them into text boxes before persisting, and
' fills a text box from an asynchronous code read when SimpleButton2 is clicked.
Partial Public NotInheritable Class PaymentSettingsForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private Async Sub GetMellonCustomerToken()
        Try
            ' Config is loaded only when the endpoint is missing, so earlier loaded values are
            ' reused.
            If PaymentGateway2.CachedConfig.Mellon.POS_Endpoint Is Nothing Then PaymentGateway2.LoadConfig()
            Dim cred As New PaymentGateway2.Credentials
            cred.username = PaymentGateway2.CachedConfig.Mellon.POS_UsernameCustomer
            cred.password = PaymentGateway2.CachedConfig.Mellon.POS_PasswordCustomer
            Dim response As New PaymentGateway2.PaymentResponse
            response = Await PaymentGateway2.ProcessRequestAsync(cred, Nothing)
            ' A Nothing response leaves both the config and the form unchanged and persists
            ' nothing.
            If response IsNot Nothing Then
                PaymentGateway2.CachedConfig.Mellon.POS_TokenAccessCustomer = response.access
                TextEdit6.Text = response.access
                PaymentGateway2.CachedConfig.Mellon.POS_TokenAccessCustomerTime = Now
                TextEdit5.Text = CStr(PaymentGateway2.CachedConfig.Mellon.POS_TokenAccessCustomerTime)
                PaymentGateway2.CachedConfig.Mellon.POS_TokenRefreshCustomer = response.refresh
                TextEdit8.Text = response.refresh
                PaymentGateway2.CachedConfig.Mellon.POS_TokenRefreshCustomerTime = Now
                TextEdit7.Text = CStr(PaymentGateway2.CachedConfig.Mellon.POS_TokenRefreshCustomerTime)
                ' Saving happens only after all four cached values have been set.
                PaymentGateway2.PersistPosConfig()
            End If
        Catch ex As Exception
            ' Any failure is shown as an alert for 10000 milliseconds, with the exception message
            ' appended.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144886098) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Async Sub SaveSettings(sender As Object, Args As EventArgs) Handles SimpleButton2.Click
        Try
            ' Disabling the button while awaiting blocks overlapping reads, and Finally re-enables
            ' it even when the read fails.
            SimpleButton2.Enabled = False
            TextEdit1.Text = Await PaymentGateway2.ReadCodeAsync()
        Catch ex As Exception
        Finally
            SimpleButton2.Enabled = True
        End Try
    End Sub

End Class
