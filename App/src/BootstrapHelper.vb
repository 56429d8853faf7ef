' Describes one exchange with a card-terminal service: a request profile, a progress and result
' record, a terminal id and an access token, plus shared entry points. None of the entry points
' does any work. The configuration, form-opening and run routines are empty. The token request
' returns Nothing. The terminal load finishes at once with a failed result. Callers must handle a
' Nothing token and an unsuccessful load.
Imports System.Net

''' <summary>
''' Stand-in for the client of the card-terminal service that the payment code talks to. The
''' client is not in the source and the service can't be had here, so, like any billing service
''' here, it answers that nothing was paid: no token, no terminals, every operation failed.
''' </summary>
Public NotInheritable Class BootstrapHelper

    Public Enum ResultCode
        Success
        Aborted
        Failed
    End Enum

    Public NotInheritable Class ConnectionProfile
        Public Property sessionId As String
        Public Property parentSessionId As String
        Public Property terminalId As String
        Public Property cashRegisterId As String
        Public Property merchantReference As String
        Public Property paymentMethod As String
        Public Property currencyCode As Integer
        ''' <summary>
        ''' Amounts are Long here but Decimal in ProgressReporter, so moving a value between the two
        ''' needs an explicit conversion.
        ''' </summary>
        Public Property amount As Long
        Public Property tipAmount As Long
        Public Property maxInstalments As Integer
        Public Property showReceipt As Boolean
        Public Property showTransactionResult As Boolean
        Public Property aadeProviderId As String
        Public Property aadeProviderSignatureData As String
        Public Property aadeProviderSignature As String
        Public Property aadePreloaded As Boolean
        Public Property aadePreloadedDuration As Integer
    End Class

    Public NotInheritable Class ProgressReporter
        Public Property statusCode As HttpStatusCode
        Public Property success As Boolean
        Public Property abortOperation As Boolean
        Public Property abortSuccess As Boolean
        ''' <summary>
        ''' Nullable, so Nothing means no outcome was recorded at all, which is not the same as
        ''' Success.
        ''' </summary>
        Public Property Result As ResultCode?
        Public Property sessionId As String
        Public Property terminalId As String
        Public Property cashRegisterId As String
        Public Property transactionId As String
        Public Property transactionTypeId As String
        Public Property transactionDateTime As String
        Public Property aadeTransactionId As String
        Public Property aid As String
        Public Property orderCode As String
        Public Property authorizationId As String
        Public Property primaryAccountNumberMasked As String
        Public Property amount As Decimal
        Public Property installments As Integer
    End Class

    Public NotInheritable Class TerminalInfo
        Public Property terminalId As String
    End Class

    Public NotInheritable Class VivaToken
        Public Property access_token As String
    End Class

    Public Shared Sub ConfigureConnection(ByVal useProxy As Boolean)
    End Sub

    Public Shared Function RequestVivaToken(ByVal settings As Object) As VivaToken
        ' Returns Nothing for every settings object, so any caller must check for Nothing before
        ' reading access_token.
        Return Nothing
    End Function

    Friend Shared Function LoadTerminalsAsync() As Task(Of PaymentGateway2.OperationResult2)
        Dim result As New PaymentGateway2.OperationResult2()
        ' The result is marked unsuccessful before it is returned, so callers take their failure
        ' path.
        result.SetSuccess(False)
        ' NameOf makes the message the literal text LoadTerminalsAsync.
        result.SetMessage(NameOf(LoadTerminalsAsync))
        ' Task.FromResult hands back a task that is already complete, so awaiting it does not
        ' wait.
        Return Task.FromResult(result)
    End Function

    Public Shared Sub OpenTransactionForm(ByVal filter As String)
    End Sub

    Public Shared Sub Run()
    End Sub
End Class
