' Looks up a payment transaction from a link typed into a text box and shows it as JSON, and
' answers terminal requests with a refusal message. Both loaders follow one path: check the key,
' disable the button, turn the link into an id, await the gateway, write the returned id and
' serialized result back, then re-enable the button. The five Run routes each pass a fixed payment
' type to one helper that writes into the memo.
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json

Partial Public NotInheritable Class ContactEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private Shared Async Sub LoadTransactionById(referenceEdit As TextEdit, jsonBox As TextEdit, button As SimpleButton, apiKey As String)
        ' VB string equality treats Nothing as equal to the empty string, so a missing key also
        ' stops here, before the button is disabled.
        If apiKey = String.Empty Then
            GridHelper.ShowTimedAlert("You need to enter already generated Paypal access token", 10000)
            Return

        End If

        ' The Finally below re-enables the button on every path after this point, including the
        ' Exit Sub for a bad link and any exception.
        button.Enabled = False

        Try
            Dim resolvedId As String

            resolvedId = String.Empty
            If referenceEdit.Text.StartsWith("https://") Then
                resolvedId = "PAY-" & referenceEdit.Text.Substring(8, referenceEdit.Text.Length - 8)
            Else
                GridHelper.ShowTimedAlert("Error Getting PayPal Transaction Data: enter the transaction link", 10000)
                Exit Sub
            End If
            ' A Nothing result is reported as a failure rather than thrown.
            Dim result As PaymentGateway2.TransactionResult2 = Await PaymentGateway2.GetTransactionByIdAsync(resolvedId, apiKey)
            If result Is Nothing Then

                GridHelper.ShowTimedAlert("Error Getting PayPal Transaction Data", 10000)
            Else

                referenceEdit.Text = result.TransactionId
                jsonBox.Text = JsonConvert.SerializeObject(result, PaymentGateway2.JsonSettings)

                GridHelper.ShowErrorAlert("Sucess Getting PayPal Transaction Data", 5000)

            End If
        Catch [error] As Exception
            ' An Async Sub has no caller to receive an exception, so every failure of the lookup
            ' is reported here.
            GridHelper.ShowTimedAlert("Error Getting PayPal Transaction Data: " + [error].Message.ToString, 10000)
        Finally
            button.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as LoadTransactionById, but as an instance method calling GetTransactionAsync.
    ''' </summary>
    Private Async Sub LoadTransaction(searchBox As TextEdit, jsonBox As TextEdit, button As SimpleButton, apiKey As String)
        If apiKey = String.Empty Then
            GridHelper.ShowTimedAlert("You need to enter already generated Paypal access token", 10000)
            Return

        End If

        button.Enabled = False

        Try
            Dim transactionId As String

            transactionId = String.Empty
            If searchBox.Text.StartsWith("https://") Then
                transactionId = "PAY-" & searchBox.Text.Substring(8, searchBox.Text.Length - 8)
            Else
                GridHelper.ShowTimedAlert("Error Getting PayPal Transaction Data: enter the transaction link", 10000)
                Exit Sub
            End If
            Dim result As PaymentGateway2.TransactionResult2 = Await PaymentGateway2.GetTransactionAsync(transactionId, apiKey)
            If result Is Nothing Then

                GridHelper.ShowTimedAlert("Error Getting PayPal Transaction Data", 10000)
            Else

                searchBox.Text = result.TransactionId
                jsonBox.Text = JsonConvert.SerializeObject(result, PaymentGateway2.JsonSettings)

                GridHelper.ShowErrorAlert("Sucess Getting PayPal Transaction Data", 5000)

            End If
        Catch [error] As Exception
            GridHelper.ShowTimedAlert("Error Getting PayPal Transaction Data: " + [error].Message.ToString, 10000)
        Finally
            button.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' The card-terminal requests the payment-type routes send, one per payment provider (type 1:
    ''' RunFirstAsync and RunFourthAsync, type 6: RunSecondAsync and RunFifthAsync, type 4:
    ''' RunThirdAsync). The providers' terminal services are payment services outside this program
    ''' and are not rebuilt: this is a plain stand-in for them that takes no payment and answers
    ''' every request as refused, in the request's memo.
    ''' </summary>
    Private Sub RunFirstAsync(referenceEdit As TextEdit, resultMemo As MemoEdit, button As SimpleButton, apiKey As String)
        ' The reference box, button and key are not used; only the memo changes.
        RefuseTerminalRequest(1, resultMemo)
    End Sub

    Private Sub RunSecondAsync(referenceEdit As TextEdit, resultMemo As MemoEdit, button As SimpleButton, apiKey As String)
        RefuseTerminalRequest(6, resultMemo)
    End Sub

    Private Sub RunThirdAsync(referenceEdit As TextEdit, resultMemo As MemoEdit, button As SimpleButton, apiKey As String)
        RefuseTerminalRequest(4, resultMemo)
    End Sub

    Private Sub RunFourthAsync(referenceEdit As TextEdit, resultMemo As MemoEdit, button As SimpleButton, apiKey As String)
        ' Uses payment type 1, like RunFirstAsync.
        RefuseTerminalRequest(1, resultMemo)
    End Sub

    Private Sub RunFifthAsync(referenceEdit As TextEdit, resultMemo As MemoEdit, button As SimpleButton, apiKey As String)
        RefuseTerminalRequest(6, resultMemo)
    End Sub

    ''' <summary>
    ''' The payment type only goes into the message text.
    ''' </summary>
    Private Shared Sub RefuseTerminalRequest(paymentType As Integer, resultMemo As MemoEdit)
        resultMemo.Text = "Refused: no card terminal of payment type " & paymentType.ToString & " is reachable (stand-in, no payment taken)"
    End Sub

End Class
