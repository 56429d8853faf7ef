' Checks invoice e-mail requests and declares the JSON data shapes and connection settings used
' around them. InvoiceValidator.Validate collects problems into a list of messages instead of
' stopping at the first one. It probes the whole request with a Newtonsoft serialization pass,
' then checks the invoice lines and, when fullCheck is set, the buyer, reference and
' classification fields. The other classes carry no logic: their JsonProperty attributes or public
' member names decide the JSON keys. ConnectionSettings groups account names, endpoints and token
' state for Ylida, ESKAP and Parochos, and some of its defaults come from
' CallerVerifier.GetString2.
Imports Newtonsoft.Json
Imports System.ComponentModel.DataAnnotations

Partial Friend Module InvoiceModels

    Partial Public NotInheritable Class InvoiceValidator

        ''' <summary>
        ''' Returns an empty list when no check fails, so callers test Count instead of catching
        ''' exceptions. Only JsonSerializationException is caught, so any other failure during
        ''' serialization reaches the caller.
        ''' </summary>
        Public Shared Function Validate(request As InvoiceEmailRequest, fullCheck As Boolean) As List(Of String)
            Dim document As InvoiceDocument
            Dim errors As New List(Of String)()

            ' A missing request or invoice ends validation with that single message, because every
            ' later check dereferences request.Invoice.
            If request Is Nothing OrElse request.Invoice Is Nothing Then
                errors.Add(CallerVerifier.GetString2(-1144103012))
                Return errors
            Else
                Try
                    ' The JSON text is thrown away; the call is made only to enforce the
                    ' Required.Always attributes. Newtonsoft throws on the first null required
                    ' member, so at most one such message is added per call.
                    JsonConvert.SerializeObject(request)
                Catch ex As JsonSerializationException
                    errors.Add(ex.Message)
                End Try

                document = request.Invoice
                ' Only a detail list that exists but is empty is reported here. A null list
                ' passes, and it also skips the per-line loop below.
                If document.InvoiceDetails IsNot Nothing AndAlso document.InvoiceDetails.Count = 0 Then errors.Add(CallerVerifier.GetString2(-1144126565))

                If fullCheck Then
                    If document.Counterpart Is Nothing Then errors.Add(CallerVerifier.GetString2(-1144117361))
                    If String.IsNullOrWhiteSpace(document.BuyerIdentifier) Then errors.Add(CallerVerifier.GetString2(-1142097240))
                    If String.IsNullOrWhiteSpace(document.BuyerReference) Then errors.Add(CallerVerifier.GetString2(-1142097230))
                    If String.IsNullOrWhiteSpace(document.ProjectReference) Then errors.Add(CallerVerifier.GetString2(-1142097275))
                    If String.IsNullOrWhiteSpace(document.ContractReference) Then errors.Add(CallerVerifier.GetString2(-1142097298))
                    ' Applies only when the header's InvoiceType equals one code taken from
                    ' CallerVerifier.GetString2. Such invoices need at least one billing
                    ' reference, and a null list counts the same as an empty one.
                    If document.InvoiceHeader IsNot Nothing AndAlso document.InvoiceHeader.InvoiceType = CallerVerifier.GetString2(-1144103624) AndAlso (document.BillingReferences Is Nothing OrElse document.BillingReferences.Count = 0) Then errors.Add(CallerVerifier.GetString2(-1142097290))

                    If document.InvoiceDetails IsNot Nothing Then
                        For Each line As InvoiceLine2 In document.InvoiceDetails
                            ' The message is built as prefix, line number, suffix. For example, a
                            ' line with LineNumber 3 and a blank ClassificationIdentifier gives
                            ' prefix & "3" & suffix. Each offending line adds its own entry.
                            If String.IsNullOrWhiteSpace(line.ClassificationIdentifier) Then errors.Add(CallerVerifier.GetString2(-1142097313) & CStr(line.LineNumber) & CallerVerifier.GetString2(-1144100262))
                        Next
                    End If
                End If

                Return errors
            End If
        End Function

    End Class

    ''' <summary>
    ''' Identifies a party in the JSON. VatNumber and Country must be non-null when serialized,
    ''' while Branch is an Integer and so always has a value. The StringLength limits are
    ''' DataAnnotations metadata only: neither serialization nor Validate above checks them.
    ''' </summary>
    Public NotInheritable Class EntityReference

        <JsonProperty("vatNumber", Required:=Required.Always)>
        Public Property VatNumber As String

        <JsonProperty("country", Required:=Required.Always)>
        Public Property Country As String

        <JsonProperty("branch", Required:=Required.Always)>
        Public Property Branch As Integer

        <JsonProperty("name")>
        Public Property Name As String

        <JsonProperty("address")>
        Public Property Address As Address2

        <JsonProperty("documentIdNo")>
        <StringLength(100)>
        Public Property DocumentIdNo As String

        <JsonProperty("supplyAccountNo")>
        <StringLength(100)>
        Public Property SupplyAccountNo As String

        <JsonProperty("countryDocumentId")>
        Public Property CountryDocumentId As String

    End Class

    ''' <summary>
    ''' Both addresses must be set for serialization to succeed. The shipping branches are nullable
    ''' so they can be left unset.
    ''' </summary>
    Public NotInheritable Class DeliveryNoteHeader

        <JsonProperty("loadingAddress", Required:=Required.Always)>
        Public Property LoadingAddress As AddressInfo

        <JsonProperty("deliveryAddress", Required:=Required.Always)>
        Public Property DeliveryAddress As AddressInfo

        <JsonProperty("startShippingBranch")>
        Public Property StartShippingBranch As Integer?

        <JsonProperty("completeShippingBranch")>
        Public Property CompleteShippingBranch As Integer?

    End Class

    ''' <summary>
    ''' These are public fields with no JsonProperty attribute, so Newtonsoft uses each field name
    ''' as its JSON key. Renaming a field changes the JSON it produces, and the same holds for the
    ''' similar classes below.
    ''' </summary>
    Public NotInheritable Class AttachedDocumentInfo
        Public attachedDocument As AttachedFile
        Public description As String
        Public invoice As Invoice2
        ''' <summary>
        ''' Typed Object, so whatever is assigned here is serialized according to its runtime type.
        ''' </summary>
        Public location As Object
        Public reference As String
    End Class

    Public NotInheritable Class PublishLog

        Public Property status As Integer
        Public Property message As String
        Public Property timestamp As Date

    End Class

    Public NotInheritable Class TransmissionHeader

        Public Property externalSystemId As String
        Public Property transmissionType As Integer
        ''' <summary>
        ''' Each new header starts with a fixed identifier from CallerVerifier.GetString2 unless the
        ''' caller overwrites it.
        ''' </summary>
        Public Property identifier As String = CallerVerifier.GetString2(-1142097030)
        Public Property source As InvoiceWrapper

    End Class

    Public NotInheritable Class ProcessControl
        Public businessProcessType As String
        Public specificationIdentifier As String
    End Class

    Public NotInheritable Class DocAllowance
        Public aadeTaxData As AadeTaxCode
        Public amount As Double?
        Public baseAmount As Double?
        Public invoice As Invoice2
        Public percentage As Double?
        Public reason As String
        Public reasonCode As String
        Public vatCategoryCode As String
        Public vatRate As Double?
    End Class

    Public NotInheritable Class Payee
        Public payeeIdentifier As PayeeIdentifier
        Public payeeLegalRegistrationIdentifier As LegalRegistrationId
        Public payeeName As String
    End Class

    ''' <summary>
    ''' The status and error members sit beside the payment token, so one response shape carries
    ''' both the success and the failure case. The nested class is referred to as
    ''' PaymentResponse.PaymentTokenData.
    ''' </summary>
    Public NotInheritable Class PaymentResponse

        Public Property processId As String
        Public Property externalSystemId As String
        Public Property uid As String
        Public Property paymentToken As PaymentTokenData
        Public Property status As Integer
        Public Property errorCategory As String
        Public Property errorCode As String
        Public Property errorMessage As String

        Public NotInheritable Class PaymentTokenData

            Public Property timestamp As Date
            Public Property signature As String
            Public Property signatureClearText As String
            Public Property amount As Decimal

        End Class

    End Class

    Public NotInheritable Class PaymentAuthorization

        Public Property timestamp As Date
        Public Property signature As String
        Public Property amount As Decimal
        Public Property terminalId As String
        Public Property uid As String

    End Class

    ''' <summary>
    ''' taxType and id are Byte, so they hold only 0 to 255. taxAmount is not nullable and defaults
    ''' to zero, while the other amounts may be left absent.
    ''' </summary>
    Public NotInheritable Class TaxItem

        Public Property taxType As Byte
        Public Property taxCategory As Integer?
        Public Property underlyingValue As Double?
        Public Property taxAmount As Double
        Public Property id As Byte?

    End Class

    Public NotInheritable Class SellerAddress
        Public sellerAddressLine1 As String
        Public sellerAddressLine3 As String
        Public sellerAddressLine2 As String
        Public sellerCity As String
        Public sellerCountryCode As String
        Public sellerCountrySubdivision As String
        Public sellerPostCode As String
    End Class

    Public NotInheritable Class AadeTaxCode
        Public aadeTaxType As Integer?
        Public aadeTaxCategory As Integer?
    End Class

    ''' <summary>
    ''' A plain holder of settings: nothing in this class reads or validates the values it stores.
    ''' </summary>
    Public NotInheritable Class ConnectionSettings

        Public Property Ylida_Username As String

        Public Property Ylida_Password As String

        Public Property Ylida_URLInvoice As String

        Public Property Ylida_URLInvoiceUpload As String

        Public Property Ylida_URLInvoiceStatus As String

        Public Property Ylida_URLsign As String

#Region "==> ESKAP"

        Public Property ESKAP_Username As String

        Public Property ESKAP_Password As String

        ''' <summary>
        ''' The MePartner credentials and the cookie start with values from
        ''' CallerVerifier.GetString2 rather than Nothing, so a new instance already carries them.
        ''' </summary>
        Public Property ESKAP_Username_MePartner As String = CallerVerifier.GetString2(-1142097359)

        Public Property ESKAP_Password_MePartner As String = CallerVerifier.GetString2(-1144105164)

        Public Property ESKAP_Token As String

        Public Property ESKAP_customers_id As String

        Public Property ESKAP_recipient_email As String

        Public Property ESKAP_FetchCustomerInfo As String

        Public Property ESKAP_One_Call_Send As String

        Public Property ESKAP_Send_MyDataXML As String

        Public Property ESKAP_Invoice_Upload As String

        Public Property ESKAP_createSignature As String

        Public Property ESKAP_Cookie As String = CallerVerifier.GetString2(-1142097401)

        Public Property ESKAP_PliromesCheckPoso As Integer = 0

#End Region

        ''' <summary>
        ''' This property sits outside both regions, and like the ESKAP defaults it starts with a
        ''' non-empty value.
        ''' </summary>
        Public Property ESKAP_JsonEndPoint As String = CallerVerifier.GetString2(-1144105098)

#Region "==> Παρο-ηχοι"
        Public Property Parochos_Username As String

        Public Property Parochos_Password As String

        Public Property Parochos_Key As String

        Public Property Parochos_URL_Account As String

        Public Property Parochos_URL_Api As String

        Public Property Parochos_TokenAccess As String

        Public Property Parochos_TokenRefresh As String

        ''' <summary>
        ''' Assigning Nothing to a Date gives Date.MinValue, not null, so a token time that was
        ''' never set shows up as that value.
        ''' </summary>
        Public Property Parochos_TokenAccessTime As Date = Nothing

        Public Property Parochos_TokenRefreshTime As Date = Nothing

#End Region

    End Class

End Module
