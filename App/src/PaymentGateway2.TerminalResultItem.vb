' Adds to the partial PaymentGateway2 module a sealed class that only holds terminal data in
' auto-properties, with no logic or validation.
Partial Module PaymentGateway2

    Public NotInheritable Class ResultItem2
        Public Property Id As String
        Public Property TerminalID As String
        Public Property FriendlyName As String
        Public Property TerminalType As Integer
        Public Property Merchant As String
        Public Property Acquirer As Integer
        Public Property Locked As Boolean
        ''' <summary>
        ''' Nullable, so unlike the other numeric properties it can be Nothing.
        ''' </summary>
        Public Property CurrentBatchNumber As Integer?
        Public Property IsTaCAccepted As Boolean
        ''' <summary>
        ''' A non-nullable Date, so when never set it holds Date.MinValue rather than Nothing.
        ''' </summary>
        Public Property TaCAcceptanceDatetime As Date
        Public Property IsEnabled As Boolean
    End Class

End Module
