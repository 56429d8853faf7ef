' Plain data holders with no logic, nested in the module and sealed. PosConfig gathers settings
' for several payment providers, plus ASP_ endpoint, token, UUID and carrier fields with the same
' names as those the external call reads through CachedConfig. PagedResult matches a paged
' response: a total count, next and previous links (next is bracketed because Next is a reserved
' word), and a list of results. ApiResponse pairs meta with data. Dimensions uses nullable
' integers, so absent sizes stay Nothing instead of 0. AccountingSummary is a flat record of
' integer ids, string settings and one Decimal cost.
Partial Module PaymentGateway2

    Public NotInheritable Class Dimensions
        Property widthInCm As Integer?
        Property depthInCm As Integer?
        Property heightInCm As Integer?
    End Class
    Public NotInheritable Class AccountingSummary
        Property Esodo_ParastatikoId As Integer
        Property Esodo_EidosId As Integer
        Property Esodo_List1 As Integer
        Property ExodoMeres_ParastatikoId As Integer
        Property ExodoMeres_EidosId As Integer
        Property ExodoMeres_List1 As Integer
        Property ExodoDian_ParastatikoId As Integer
        Property ExodoDian_EidosId As Integer
        Property ExodoDian_List1 As Integer
        Property ExodoYper_ParastatikoId As Integer
        Property ExodoYper_EidosId As Integer
        Property ExodoYper_List1 As Integer
        Property KostosDian As Decimal
        Property Exodo_ParastatikoId As Integer
        Property Exodo_EidosId As Integer

        Property StadioIdEsoda As Integer
        Property StadioIdExoda As Integer

        Property EpagelmaOdigos As Integer
        Property EpagelmaPelatis As Integer
        Property EpagelmaPromiteftis As Integer
        Property ExodoMisthodosia As Integer
        Property DeiktisExodonKentrakostousIds As String
        Property ListKK1Ids As String
        Property KiniseisErgaColorCopy As String
        Property KiniseisErgaColorEsoda As String
        Property KiniseisErgaColorExoda As String
        Property KiniseisErgaColorSxetika As String
        Property Rep1Synalasomenoi As String
        Property Rep2SynalasomenoiKK1 As String
        Property Rep3KK2 As String
        Property Rep4SynoloExodaByMonth As String
        Property Rep5SynoloEsodaByMonth As String
        Property Rep6ExodaByMonthDetails As String
        Property Rep7EsodaByMonthDetails As String
        Property Rep8KK1ByMonth As String

        Property Rep9Posotites As String
        Property Rep10Kerdoforia As String

        Property ErgoIdDefault As Integer
    End Class


    Public NotInheritable Class AmountRequest
        Property AmountCommand As String
    End Class
    Public NotInheritable Class PosConfig
        Property Mellon As PosSettings
        Property EPay As PosSettings
        Property Viva As GatewayConfig
        Property Nexi As PosSettings

        Property ASP_UUID As String
        Property ASP_APIToken As String
        Property ASP_EndPoint As String
        Property ASP_Carriers As String

    End Class
    Public NotInheritable Class PagedResult
        Property count As Integer
        Property [next] As String
        Property previous As String
        Property results As List(Of TransactionResult)
    End Class
    Public NotInheritable Class ApiResponse
        Property meta As OperationResult
        Property data As ShipmentWrapper
    End Class

End Module
