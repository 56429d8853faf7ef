' Declares plain data classes inside a partial module to carry invoice content: issuer and
' counterpart identity, header fields, delivery-note details, allowances and charges, payments,
' addresses and processing results. None holds logic or shared state, so no call order applies.
' Classes link only by reference, such as CreditTransfer to Invoice2 and InvoiceFields to
' CorrelatedEntity and EntityReference. Where Newtonsoft attributes are present they set the JSON
' names and which members must be present. The StringLength and RegularExpression attributes take
' effect only when a DataAnnotations validator runs; serialization ignores them.
Imports System.Net.Http
Imports System.Security.Cryptography
Imports RestSharp
Imports System.IO.Compression
Imports System.Text.Json
Imports System.Text.Json.Serialization
Imports System.Web
Imports System.Security.Cryptography.X509Certificates
Imports System.ComponentModel.DataAnnotations

Partial Friend Module InvoiceModels
    Public NotInheritable Class TransportDetails
        Public Property vehicleNumber As String
    End Class
    ''' <summary>
    ''' Uses public fields rather than properties. Newtonsoft reads fields by default, but
    ''' System.Text.Json with default options skips them, so these values would be lost under that
    ''' serializer.
    ''' </summary>
    Public NotInheritable Class SellerTaxRepresentative
        Public sellerTaxRepresentativeAddressLine1 As String
        Public sellerTaxRepresentativeAddressLine2 As String
        Public sellerTaxRepresentativeAddressLine3 As String
        Public sellerTaxRepresentativeCity As String
        Public sellerTaxRepresentativeCountryCode As String
        Public sellerTaxRepresentativeCountrySubdivision As String
        Public sellerTaxRepresentativePostCode As String
    End Class
    ''' <summary>
    ''' Public fields, as in SellerTaxRepresentative, so the same serializer caveat applies to all
    ''' four members.
    ''' </summary>
    Public NotInheritable Class CreditTransfer
        Public accountIdentifier As String
        Public accountName As String
        Public invoice As Invoice2
        Public serviceProviderIdentifier As String
    End Class
    ''' <summary>
    ''' dispatchDate is nullable but dispatchTime is not, so an unset time reads as Date.MinValue
    ''' rather than Nothing. The two purpose integers read 0 when unset, so an explicit 0 cannot be
    ''' told apart from no value.
    ''' </summary>
    Public NotInheritable Class DeliveryNote2
        Public Property dispatchDate As Date?
        Public Property dispatchTime As Date
        Public Property otherMovePurposeTitle As String
        Public Property reverseDeliveryNotePurpose As Integer
        Public Property receivingNotePurpose As Integer
        Public Property otherReceivingNotePurposeTitle As String
        ''' <summary>
        ''' The explicit False initializers equal the Boolean default; they only make the starting
        ''' state visible.
        ''' </summary>
        Public Property nonObligatedRecipient As Boolean = False
        Public Property withoutDigitalTransportTracking As Boolean = False
    End Class
    Public NotInheritable Class TaxpayerIdentity
        Public Property vatNumber As String
        Public Property branch As Integer
        Public Property country As String
        Public Property city As String
        Public Property street As String
        Public Property postalCode As String
        Public Property profession As String
        Public Property doy As String
        Public Property branchDescription As String
        Public Property contact As ContactInfo
    End Class
    ''' <summary>
    ''' Every List property starts as Nothing, so callers must assign a new list before calling Add
    ''' on it.
    ''' </summary>
    Public NotInheritable Class InvoiceDocument2

        Public Property issuer As TaxpayerIdentity
        Public Property counterpart As Counterparty
        Public Property deliveryAddress As DeliveryAddress
        Public Property publishType As Integer
        Public Property publishDetails As PublicContract
        Public Property invoiceHeader As InvoiceHeader
        Public Property taxesTotals As List(Of TaxEntry)
        Public Property correlatedInvoices As List(Of CorrelatedInvoice)
        Public Property invoiceDetails As List(Of InvoiceDetail)
        Public Property paymentMethods As List(Of CardPayment)
        Public Property invoiceSummary As InvoiceSummary
        Public Property delayedProcessCode As String
    End Class
    ''' <summary>
    ''' Public fields again. Because errors is List(Of Object), each element's runtime type is
    ''' whatever the deserializer builds for an untyped JSON value.
    ''' </summary>
    Public NotInheritable Class ApiResponse2
        Public status As Integer
        Public errors As List(Of Object)
        Public Data As List(Of InvoiceRegistration)

    End Class
    Public NotInheritable Class CorrelatedEntities
        ''' <summary>
        ''' The brackets let the keyword Type serve as an identifier; the member name is still type.
        ''' </summary>
        Public Property [type] As Integer
        Public Property entityData As CountryDocumentHolder
    End Class
    ''' <summary>
    ''' Exposes its two values only through Get and Set methods, not properties, so property-based
    ''' serializers see no members here. Before any Set call, GetText returns Nothing and GetNumber
    ''' returns 0.
    ''' </summary>
    Public NotInheritable Class TaggedValue
        Private _textValue As String
        Private _numberValue As Integer

        Public Function GetText() As String
            Return _textValue
        End Function
        Public Sub SetText(ByVal value As String)
            _textValue = value
        End Sub
        Public Function GetNumber() As Integer
            Return _numberValue
        End Function
        Public Sub SetNumber(ByVal value As Integer)
            _numberValue = value
        End Sub
    End Class
    Public NotInheritable Class AllowanceCharge


        ''' <summary>
        ''' With Required.Always, Newtonsoft throws a JsonSerializationException when reading JSON
        ''' that lacks ChargeIndicator or holds null for it; Amount below follows the same rule.
        ''' </summary>
        <Newtonsoft.Json.JsonPropertyAttribute("ChargeIndicator", Required:=Newtonsoft.Json.Required.Always)>
        Public Property ChargeIndicator As Boolean



        <Newtonsoft.Json.JsonPropertyAttribute("AllowanceChargeReasonCode")>
        Public Property AllowanceChargeReasonCode As String


        <Newtonsoft.Json.JsonPropertyAttribute("AllowanceChargeReason")>
        Public Property AllowanceChargeReason As String


        <Newtonsoft.Json.JsonPropertyAttribute("Amount", Required:=Newtonsoft.Json.Required.Always)>
        Public Property Amount As Decimal


        ''' <summary>
        ''' BaseAmount and MultiplierFactorNumeric are nullable, so an absent value stays Nothing
        ''' instead of being confused with a real zero.
        ''' </summary>
        <Newtonsoft.Json.JsonPropertyAttribute("BaseAmount")>
        Public Property BaseAmount As Decimal?


        <Newtonsoft.Json.JsonPropertyAttribute("MultiplierFactorNumeric")>
        Public Property MultiplierFactorNumeric As Decimal?

    End Class
    Public NotInheritable Class InvoiceFields
        ''' <summary>
        ''' The JSON name series differs from the property name; all four Required.Always members
        ''' (series, aa, issueDate, invoiceType) must be present and non-null, or deserialization
        ''' throws.
        ''' </summary>
        <Newtonsoft.Json.JsonPropertyAttribute("series", Required:=Newtonsoft.Json.Required.Always)>
        <StringLength(50)>
        Public Property SeriesCode As String


        <Newtonsoft.Json.JsonPropertyAttribute("aa", Required:=Newtonsoft.Json.Required.Always)>
        <StringLength(50)>
        Public Property SeriesNumber As String


        ''' <summary>
        ''' The pattern checks shape only: any four-two-two digit groups pass, including an
        ''' impossible month such as 99, while a one-digit day fails.
        ''' </summary>
        <Newtonsoft.Json.JsonPropertyAttribute("issueDate", Required:=Newtonsoft.Json.Required.Always)>
        <RegularExpression("^\d{4}-\d{2}-\d{2}$")>
        Public Property IssueDate As String


        ''' <summary>
        ''' Anchored alternation of fixed codes with escaped dots. For example "1.1" and "4" match;
        ''' "1.10" fails because of the end anchor, "4.1" fails because 4 is listed alone, and "1x1"
        ''' fails because the dot is literal.
        ''' </summary>
        <Newtonsoft.Json.JsonPropertyAttribute("invoiceType", Required:=Newtonsoft.Json.Required.Always)>
        <RegularExpression("^(1\.1|1\.2|1\.3|1\.4|1\.5|1\.6|2\.1|2\.2|2\.3|2\.4|3\.1|3\.2|4|5\.1|5\.2|6\.1|6\.2|7\.1|8\.1|8\.2|8\.3|8\.4|8\.5|8\.6|9\.3|10\.1|10\.2|11\.1|11\.2|11\.3|11\.4|11\.5)$")>
        Public Property InvoiceType As String


        <Newtonsoft.Json.JsonPropertyAttribute("vatPaymentSuspension")>
        Public Property VatPaymentSuspension As Boolean?


        <Newtonsoft.Json.JsonPropertyAttribute("currency")>
        Public Property Currency As String


        <Newtonsoft.Json.JsonPropertyAttribute("exchangeRate")>
        Public Property ExchangeRate As Decimal?


        <Newtonsoft.Json.JsonPropertyAttribute("selfPricing")>
        Public Property SelfPricing As Boolean?


        <Newtonsoft.Json.JsonPropertyAttribute("dispatchDate")>
        <RegularExpression("^\d{4}-\d{2}-\d{2}$")>
        Public Property DispatchDate As String


        ''' <summary>
        ''' Shape check only: "25:99:00" passes, but "9:05:00" fails because each group needs
        ''' exactly two digits.
        ''' </summary>
        <Newtonsoft.Json.JsonPropertyAttribute("dispatchTime")>
        <RegularExpression("^\d{2}:\d{2}:\d{2}$")>
        Public Property DispatchTime As String


        <Newtonsoft.Json.JsonPropertyAttribute("tableAA")>
        Public Property TableCode As String


        ''' <summary>
        ''' List members left absent in the JSON stay Nothing rather than empty, so readers must
        ''' check before iterating.
        ''' </summary>
        <Newtonsoft.Json.JsonPropertyAttribute("multipleConnectedMarks")>
        Public Property MultipleConnectedMarks As List(Of String)


        <Newtonsoft.Json.JsonPropertyAttribute("correlatedInvoices")>
        Public Property CorrelatedInvoiceNumbers As List(Of String)


        ''' <summary>
        ''' The property name carries a 2 suffix, but it serializes as vehicleNumber.
        ''' </summary>
        <Newtonsoft.Json.JsonPropertyAttribute("vehicleNumber")>
        Public Property VehicleNumber2 As String


        ''' <summary>
        ''' Nullable here, unlike the Integer purposes in DeliveryNote2, so an absent movePurpose
        ''' stays distinguishable from 0.
        ''' </summary>
        <Newtonsoft.Json.JsonPropertyAttribute("movePurpose")>
        Public Property MovePurpose As Integer?


        <Newtonsoft.Json.JsonPropertyAttribute("fuelInvoice")>
        Public Property FuelInvoice As Boolean?


        <Newtonsoft.Json.JsonPropertyAttribute("specialInvoiceCategory")>
        Public Property SpecialInvoiceCategory As Integer?


        <Newtonsoft.Json.JsonPropertyAttribute("otherCorrelatedEntities")>
        Public Property OtherCorrelatedEntities As List(Of CorrelatedEntity)


        <Newtonsoft.Json.JsonPropertyAttribute("otherDeliveryNoteHeader")>
        Public Property OtherDeliveryNoteHeader As DeliveryNoteHeader


        <Newtonsoft.Json.JsonPropertyAttribute("isDeliveryNote")>
        Public Property IsDeliveryNote As Boolean?


        <Newtonsoft.Json.JsonPropertyAttribute("otherMovePurposeTitle")>
        Public Property OtherMovePurposeTitle As String


        <Newtonsoft.Json.JsonPropertyAttribute("thirdPartyCollection")>
        Public Property ThirdPartyCollection As Boolean?


        <Newtonsoft.Json.JsonPropertyAttribute("reverseDeliveryNote")>
        Public Property ReverseDeliveryNote As Boolean?


        <Newtonsoft.Json.JsonPropertyAttribute("reverseDeliveryNotePurpose")>
        Public Property ReverseDeliveryNotePurpose As Integer?


        <Newtonsoft.Json.JsonPropertyAttribute("receivingNotePurpose")>
        Public Property ReceivingNotePurpose As Integer?


        <Newtonsoft.Json.JsonPropertyAttribute("otherReceivingNotePurposeTitle")>
        Public Property OtherReceivingNotePurposeTitle As String


        <Newtonsoft.Json.JsonPropertyAttribute("nonObligatedRecipient")>
        Public Property NonObligatedRecipient As Boolean?

        <Newtonsoft.Json.JsonPropertyAttribute("withoutDigitalTransportTracking")>
        Public Property WithoutDigitalTransportTracking As Boolean?


        <Newtonsoft.Json.JsonPropertyAttribute("dueDate")>
        <RegularExpression("^\d{4}-\d{2}-\d{2}$")>
        Public Property DueDate As String


        ''' <summary>
        ''' The JSON name begins with an uppercase letter, unlike its neighbours. Newtonsoft matches
        ''' names case-insensitively when reading by default, but it writes this exact casing.
        ''' </summary>
        <Newtonsoft.Json.JsonPropertyAttribute("DespatchAdviceReference")>
        Public Property DespatchAdviceReference As String
    End Class
    Public NotInheritable Class Address2
        <Newtonsoft.Json.JsonPropertyAttribute("street")>
        Public Property Street As String


        ''' <summary>
        ''' Maps to the JSON name number, but is typed as String so values with letters, such as
        ''' 12A, fit.
        ''' </summary>
        <Newtonsoft.Json.JsonPropertyAttribute("number")>
        Public Property BuildingNumber As String


        <Newtonsoft.Json.JsonPropertyAttribute("postalCode")>
        Public Property PostalCode As String


        <Newtonsoft.Json.JsonPropertyAttribute("city")>
        Public Property City As String


        ''' <summary>
        ''' Limits of 100 characters apply to this member and SupplyAccountNo, and only under
        ''' validation.
        ''' </summary>
        <Newtonsoft.Json.JsonPropertyAttribute("documentIdNo")>
        <StringLength(100)>
        Public Property DocumentIdNo As String


        <Newtonsoft.Json.JsonPropertyAttribute("supplyAccountNo")>
        <StringLength(100)>
        Public Property SupplyAccountNo As String


        <Newtonsoft.Json.JsonPropertyAttribute("countryDocumentId")>
        Public Property CountryDocumentId As String

    End Class
    ''' <summary>
    ''' Carries the same type and entityData JSON names as CorrelatedEntities, but with a nullable
    ''' type and a different payload class.
    ''' </summary>
    Public NotInheritable Class CorrelatedEntity
        <Newtonsoft.Json.JsonPropertyAttribute("type")>
        Public Property EntityType As Integer?


        ''' <summary>
        ''' Qualified with the module name because the property shares its name with the
        ''' EntityReference type.
        ''' </summary>
        <Newtonsoft.Json.JsonPropertyAttribute("entityData")>
        Public Property EntityReference As InvoiceModels.EntityReference
    End Class
    Public NotInheritable Class BuyerContact
        Public buyerContactEmail As String
        Public buyerContactPoint As String
        Public buyerContactPhoneNumber As String
    End Class
    ''' <summary>
    ''' Has no JSON attributes, so serialized names follow the property names as written. An unset
    ''' status reads 0.
    ''' </summary>
    Public NotInheritable Class ProcessingResult
        Public Property processId As String

        Public Property externalSystemId As String

        Public Property paymentMark As String

        Public Property status As Integer

        Public Property errorCategory As String

        Public Property errorCode As String

        Public Property errorMessage As String

    End Class

End Module
