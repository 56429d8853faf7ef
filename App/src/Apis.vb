''' <summary>
''' The paths of the accounting service's API calls (PaymentGateway2.ExternalApiCall.vb). Their text
''' is not in the source, so each holds its own name.
''' </summary>
Public NotInheritable Class Apis
    Public NotInheritable Class ApiEnpoints
        Public Const getDeiktesDwsisKerdous As String = "getDeiktesDwsisKerdous"
    End Class
End Class
