' Holds the invoice data shapes for parties, lines, VAT, payments, charges and service responses,
' plus two helpers. ExtractSummary turns a JSON error response into readable lines. CreateVatInfo
' builds a LineVatInfo together with its nested AadeVatData. The classes are plain field or
' property bags with no behavior of their own. They link to one another only through typed
' members, such as the InvoiceLine3 and Invoice2 references.
Imports System.Net
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Module InvoiceModels

    ''' <summary>
    ''' Extracts readable error text from a JSON response.
    ''' </summary>
    Public Function ExtractSummary(text As String) As String

        ' Any exception raised while parsing or reading tokens, for example from malformed JSON,
        ' lands in the Catch, which returns the input text unchanged.
        Try
            Dim root As JToken = JToken.Parse(text)
            ' A top-level array or scalar has no named keys to read, so the whole text goes to
            ' FormatJson instead; for example, the input [1,2] takes this branch.
            If Not (root.Type = JTokenType.Object) Then
                Return FormatJson(text)
            End If

            Dim rootObject As JObject = CType(root, JObject)
            Dim messages As List(Of String) = New List(Of String)()

            ' The key comes from CallerVerifier.GetString2 at run time; a missing key makes the
            ' JObject indexer return Nothing, and an explicit JSON null is skipped as well.
            Dim messageToken As JToken = rootObject(CallerVerifier.GetString2(-1144028657))
            If messageToken IsNot Nothing AndAlso Not (messageToken.Type = JTokenType.Null) Then
                ' A string token is added as its raw value without quotes, while an object or
                ' array is added as compact single-line JSON.
                messages.Add(If(messageToken.Type = JTokenType.String, messageToken.ToString(), messageToken.ToString(Formatting.None)))
            End If

            ' TryCast yields Nothing when the key is absent or holds something other than an
            ' array, so the loop is skipped instead of failing.
            Dim items As JArray = TryCast(rootObject(CallerVerifier.GetString2(-1144095724)), JArray)
            If items IsNot Nothing Then
                For Each item As JToken In items
                    ' Value(Of String) gives Nothing for a property the item lacks; reading a key
                    ' from an item that is not an object throws, which sends the whole method to
                    ' the Catch.
                    Dim code As String = item.Value(Of String)(CallerVerifier.GetString2(-1143153839))
                    Dim description As String = item.Value(Of String)(CallerVerifier.GetString2(-1144063398))
                    ' Without a code, only the description is kept; otherwise code, a separator
                    ' from GetString2 and the description are concatenated, so code E1 with
                    ' description Bad becomes E1, the separator, then Bad.
                    messages.Add(If(String.IsNullOrEmpty(code), description, code & CallerVerifier.GetString2(-1144066366) & description))
                Next
            End If

            ' Lines are joined with Environment.NewLine; when neither key produced a line, for
            ' example for the object {}, the text is passed to FormatJson instead.
            Return If(messages.Count > 0, String.Join(Environment.NewLine, messages), FormatJson(text))

        Catch ex As Exception
            Return text
        End Try

    End Function

    ''' <summary>
    ''' Puts both category codes into a new AadeVatData and copies the amount, rate and code onto a
    ''' new LineVatInfo; vatExemptionCategory and vatRate may be Nothing and are stored exactly as
    ''' given.
    ''' </summary>
    Public Function CreateVatInfo(vatCategory As Integer, vatExemptionCategory As Integer?, vatAmount As Double, vatRate As Double?, vatCategoryCode As String) As LineVatInfo

        Try

            Dim vatInfo As LineVatInfo = New LineVatInfo
            Dim vatData As AadeVatData = New AadeVatData()
            vatData.aadeVatCategory = vatCategory
            vatData.aadeVatExemptionCategory = vatExemptionCategory
            vatInfo.aadeVatData = vatData
            vatInfo.vatAmount = vatAmount
            vatInfo.vatCategoryCode = vatCategoryCode
            vatInfo.vatRate = vatRate

            Return vatInfo

        Catch ex As Exception

            ' On an exception, a timed alert is shown with 10000 as its timing argument and
            ' Nothing is returned, so callers must cope with a Nothing result.
            GridHelper.ShowTimedAlert("Exception stus10100 :  confirmOrderLine" & ex.Message.ToString, 10000)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' buyerBranch is nullable, unlike Seller.branch, so an unset buyer branch stays Nothing rather
    ''' than reading as 0.
    ''' </summary>
    Public NotInheritable Class Buyer
        Public buyerBranch As Integer?
        Public buyerContact As BuyerContact
        Public buyerElectronicAddress As BuyerElectronicAddress
        Public buyerLegalRegistrationIdentifier As BuyerRegistration
        Public buyerName As String
        Public buyerPostalAddress As BuyerAddress
        Public buyerTradingName As String
        Public buyerVatIdentifier As String
    End Class

    ''' <summary>
    ''' Result and statusCode are nullable, so Nothing tells a value that was never set apart from
    ''' any real code, while status reads as 0 until assigned.
    ''' </summary>
    Public NotInheritable Class ProcessResult
        Public Property processId As String
        Public Property externalSystemId As String
        Public Property signing As InvoiceRegistration2
        Public Property status As Integer
        Public Property errorCategory As String
        Public Property errorCode As String
        Public Property errorSeverity As String
        Public Property errorMessage As String
        Public Property timeStamp As DateTime
        Public Property message As String
        Public Property Result As BootstrapHelper.ResultCode?
        Public Property statusCode As HttpStatusCode?
    End Class

    Public NotInheritable Class CardPayment
        Public Property type As Integer
        Public Property amount As Decimal
        Public Property tipAmount As Decimal
        Public Property signature As String
        Public Property transactionId As String
        Public Property terminalId As String
        Public Property nspCode As String
    End Class

    ''' <summary>
    ''' amount and baseAmount are nullable, whereas percentage is a plain Double, so an unset
    ''' percentage reads as 0 instead of Nothing.
    ''' </summary>
    Public NotInheritable Class ChargeInfo
        Public amount As Double?
        Public baseAmount As Double?
        Public invoiceLine As InvoiceLine3
        Public percentage As Double
        Public reason As String
        Public reasonCode As String
    End Class

    Public NotInheritable Class CardHolder
        Public holderName As String
        Public primaryAccountNumber As String
    End Class

    Public NotInheritable Class Credentials
        Public Email As String
        Public password As String
        Public subscriptionKey As String
    End Class

    Public NotInheritable Class Seller
        Public branch As Integer
        Public sellerAdditionalLegalInfo As String
        Public sellerContact As SellerContact
        Public sellerElectronicAddress As SellerElectronicAddress
        Public sellerLegalRegistrationIdentifier As SellerRegistration
        Public sellerName As String
        Public sellerPostalAddress As SellerAddress
        Public sellerTaxRegistrationIdentifier As String
        Public sellerTradingName As String
        Public sellerVatIdentifier As String
    End Class

    Public NotInheritable Class VatBreakdown
        Public aadeVatData As AadeVatData
        Public categoryCode As String
        Public categoryRate As Decimal
        Public categoryTaxAmount As Decimal
        Public categoryTaxableAmount As Decimal
        Public exemptionReasonCode As String
        Public exemptionReasonText As String
        Public invoice As Invoice2
    End Class

    ''' <summary>
    ''' errorFields holds field and value pairs as ErrorField items and stays Nothing until a list
    ''' is assigned.
    ''' </summary>
    Public NotInheritable Class ErrorInfo
        Public Property code As String
        Public Property defaultMessage As String
        Public Property fatal As Boolean
        Public Property statusCode As String
        Public Property element As String
        Public Property aadeMessage As String
        Public Property errorFields As List(Of ErrorField)
    End Class

    Public NotInheritable Class DeliveryAddress
        Public Property vatNumber As String
        Public Property partyname As String
        Public Property streetNumber As String
        Public Property street As String
        Public Property postalCode As String
        Public Property city As String
        Public Property country As String
    End Class

    Public NotInheritable Class InvoiceDefaults
        Public Property CPV As String
        Public Property Scheme As String
        Public Property SchemeVersion As String
        Public Property itemInfoDescription As String
        Public Property sellerIdentifier As String
        Public Property countryOfOrigin As String
    End Class

    Public NotInheritable Class Classification
        Public classificationIdentifier As String
        Public classificationIdentifierScheme As String
        Public classificationIdentifierSchemeVersion As String
        Public invoiceLine As InvoiceLine3
    End Class

    ''' <summary>
    ''' Several values come in pairs, a numeric code and a String with the Ubl suffix, such as
    ''' vatCategory and vatCategoryUbl; they are separate members and nothing here keeps them in
    ''' step.
    ''' </summary>
    Public NotInheritable Class InvoiceDetail
        Public Property lineNumber As Integer
        Public Property recType As Integer?
        Public Property quantity As Decimal
        Public Property entityName As String
        Public Property netValue As Decimal
        Public Property totalValue As Decimal
        Public Property totalValueStr As String
        Public Property discount As Decimal
        Public Property vatCategory As Integer
        Public Property vatCategoryUbl As String
        Public Property vatExemption As Integer?
        Public Property vatExemptionUbl As String
        Public Property vatAmount As Decimal
        Public Property vatPercent As Decimal
        Public Property measurementUnit As Integer
        Public Property measurementUnitUbl As String
        Public Property classificationType As String
        Public Property classificationCategory As String
        Public Property cpvCode As String
        Public Property lineComments As String
        Public Property taxInfo As TaxCategoryInfo
    End Class

    Public NotInheritable Class InvoiceRegistration
        Public timologia As Integer
        Public mark As String
        Public uid As String
        Public authentication_code As String
        Public downloadingInvoiceUrl As String
        Public qrUrl As String
    End Class

    Public NotInheritable Class ErrorField
        Public Property field As String
        Public Property value As String
    End Class

    Public NotInheritable Class Counterparty
        Public Property vatNumber As String
        Public Property branch As Integer
        Public Property name As String
        Public Property streetNumber As String
        Public Property street As String
        Public Property number As String
        Public Property postalCode As String
        Public Property city As String
        Public Property municipality As String
        Public Property country As String
        Public Property contact As ContactInfo
    End Class

    ''' <summary>
    ''' Both members are marked Required.Always, so Json.NET deserialization throws when ID or Date
    ''' is missing or null, and serialization throws when either one is Nothing.
    ''' </summary>
    Public NotInheritable Class DocumentReference
        <JsonProperty("ID", Required:=Required.Always)>
        Public Property ID As String

        ''' <summary>
        ''' Date is bracketed because it is a reserved word in Visual Basic; the JSON name stays
        ''' Date, and the value is kept as text rather than parsed.
        ''' </summary>
        <JsonProperty("Date", Required:=Required.Always)>
        Public Property [Date] As String
    End Class

End Module
