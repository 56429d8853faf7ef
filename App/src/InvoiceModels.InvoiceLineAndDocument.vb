' Defines plain data shapes for an invoicing program: invoice lines and whole invoice documents,
' tax, charge and payment entries, parties and addresses, and the requests and responses traded
' with a remote service. None of the classes shown has methods; they only carry values that other
' code fills, serializes or reads. InvoiceDocument and the other attributed classes get their JSON
' key names from Newtonsoft JsonProperty strings, so renaming a VB property leaves the wire format
' unchanged. Nullable value types tell an absent number apart from zero, while non-nullable ones
' silently become zero or False when a value is missing.
Imports System.Web
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Imports FluentFTP
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports Newtonsoft.Json
Imports RestSharp


Partial Module InvoiceModels

    ''' <summary>
    ''' One invoice line. lineNumber, netValue, vatCategory, vatAmount and discountOption are not
    ''' nullable, so a line built or read without them holds 0 or False rather than Nothing, and
    ''' code cannot tell "not given" from "zero".
    ''' </summary>
    Public NotInheritable Class InvoiceLine
        Public Property lineNumber As Integer
        ''' <summary>
        ''' The optional numeric codes and amounts below are Integer? or Double?, so they stay
        ''' Nothing until set, and other code can leave them out instead of sending 0.
        ''' </summary>
        Public Property recType As Integer?
        Public Property itemDescr As String
        Public Property fuelCode As String
        Public Property quantity As Double?
        Public Property measurementUnit As Integer?
        Public Property invoiceDetailType As Integer?
        Public Property netValue As Double
        Public Property vatCategory As Integer
        Public Property vatAmount As Double
        Public Property vatExemptionCategory As Integer?
        Public Property dienergia As ShipmentApplication
        Public Property discountOption As Boolean
        Public Property withheldAmount As Double?
        Public Property withheldPercentCategory As Integer?
        Public Property stampDutyAmount As Double?
        Public Property stampDutyPercentCategory As Integer?
        Public Property feesAmount As Double?
        Public Property feesPercentCategory As Integer?
        Public Property otherTaxesPercentCategory As Integer?
        Public Property otherTaxesAmount As Double?
        Public Property deductionsAmount As Double?
        Public Property lineComments As String
        ''' <summary>
        ''' Income and expense classifications are separate lists of different types, and either one
        ''' may be Nothing if never assigned.
        ''' </summary>
        Public Property incomeClassification As List(Of ClassificationSummary)
        Public Property expensesClassification As List(Of ExpenseClassification)
        Public Property quantity15 As Double?

    End Class

    ''' <summary>
    ''' Uses public fields instead of properties; Newtonsoft maps public fields as well, but a
    ''' serializer that reads only properties would skip all three.
    ''' </summary>
    Public NotInheritable Class InvoiceMarkingResult
        Public invoiceSignatures As List(Of SignedInvoiceRecord)
        Public invoiceMarking As String
        Public errors As String
    End Class

    Public NotInheritable Class ApiResponse
        Public Data As List(Of CustomerRecord)
        Public status As Integer
        Public errors As List(Of Object)
    End Class


    ''' <summary>
    ''' Carries login values as plain String fields next to the document, so whatever serializes
    ''' this object writes them out in the same payload.
    ''' </summary>
    Public NotInheritable Class SignedInvoiceRequest
        Public terminalID As String
        Public username As String
        Public password As String
        Public customer_id As Integer
        Public document As SubmissionRecord
        Public Signature_Response As SignatureInfo2
    End Class

    Public NotInheritable Class BuyerRegistration
        Public buyerLegalRegistrationIdentifier As String
        Public buyerLegalRegistrationSchemeIdentifier As String

    End Class


    ''' <summary>
    ''' Both members are Required.Always, so Newtonsoft throws during deserialization if Name or
    ''' Value is missing or null in the JSON, and throws during serialization if either one is
    ''' Nothing.
    ''' </summary>
    Public NotInheritable Class AdditionalProperty
        <JsonProperty("Name", Required:=Required.Always)>
        Public Property Name As String

        <JsonProperty("Value", Required:=Required.Always)>
        Public Property Value As String
    End Class

    ''' <summary>
    ''' Top-level document that is sent or received as JSON. Issuer, InvoiceHeader, InvoiceDetails
    ''' and InvoiceSummary are Required.Always: if any of them is Nothing, serialization fails with
    ''' a JsonSerializationException rather than writing a partial document, and if any is absent,
    ''' reading the JSON fails the same way.
    ''' </summary>
    Public NotInheritable Class InvoiceDocument
        <JsonProperty("transmissionFailure")>
        Public Property TransmissionFailure As Integer?

        <JsonProperty("issuer", Required:=Required.Always)>
        Public Property Issuer As PartyInfo2

        <JsonProperty("counterpart")>
        Public Property Counterpart As PartyInfo

        <JsonProperty("paymentMethods")>
        Public Property PaymentMethods As List(Of CardPaymentRequest)

        <JsonProperty("invoiceHeader", Required:=Required.Always)>
        Public Property InvoiceHeader As InvoiceFields

        <JsonProperty("invoiceDetails", Required:=Required.Always)>
        Public Property InvoiceDetails As List(Of InvoiceLine2)

        <JsonProperty("taxesTotals")>
        Public Property TaxesTotals As List(Of TaxInfo)

        <JsonProperty("invoiceSummary", Required:=Required.Always)>
        Public Property InvoiceSummary As InvoiceTotals

        <JsonProperty("packingsDeclarations")>
        Public Property PackingsDeclarations As PackageContainer

        ''' <summary>
        ''' The references below use PascalCase JSON keys, unlike the camelCase keys above; the
        ''' strings must match the remote format exactly, since Newtonsoft matches on them.
        ''' </summary>
        <JsonProperty("BuyerIdentifier")>
        Public Property BuyerIdentifier As String

        <JsonProperty("BuyerReference")>
        Public Property BuyerReference As String

        <JsonProperty("ProjectReference")>
        Public Property ProjectReference As String

        <JsonProperty("ContractReference")>
        Public Property ContractReference As String

        <JsonProperty("PurchaseOrderReference")>
        Public Property PurchaseOrderReference As String

        <JsonProperty("PaymentTerms")>
        Public Property PaymentTerms As String

        <JsonProperty("AllowanceCharges")>
        Public Property AllowanceCharges As List(Of ChargeTaxDetail)

        ''' <summary>
        ''' The VB name is plural but the JSON key is singular, which matters when searching for the
        ''' key in payloads.
        ''' </summary>
        <JsonProperty("AdditionalDocumentReference")>
        Public Property AdditionalDocuments As List(Of CodeDescription)

        <JsonProperty("BillingReference")>
        Public Property BillingReferences As List(Of DocumentReference)

        <JsonProperty("Delivery")>
        Public Property Delivery As PostalAddress

    End Class

    ''' <summary>
    ''' ApplicationId, ApplicationDate and ShipId are required in both directions; Doy is optional
    ''' and stays Nothing when absent.
    ''' </summary>
    Public NotInheritable Class ApplicationRecord
        <JsonProperty("applicationId", Required:=Required.Always)>
        Public Property ApplicationId As String

        <JsonProperty("applicationDate", Required:=Required.Always)>
        Public Property ApplicationDate As String

        <JsonProperty("doy")>
        Public Property Doy As String

        <JsonProperty("shipID", Required:=Required.Always)>
        Public Property ShipId As String


    End Class

    Public NotInheritable Class ProviderResponse
        <JsonProperty("uid")>
        Public Property Uid As String

        <JsonProperty("mark")>
        Public Property Mark As String

        <JsonProperty("authentication_code")>
        Public Property AuthenticationCode As String

        <JsonProperty("mydata_url")>
        Public Property MydataUrl As String

        ''' <summary>
        ''' Nullable so a missing value reads as Nothing instead of 0.
        ''' </summary>
        <JsonProperty("timologia")>
        Public Property Timologia As Integer?

        <JsonProperty("provider_url")>
        Public Property ProviderUrl As String

        <JsonProperty("downloadingInvoiceUrl")>
        Public Property DownloadingInvoiceUrl As String

        <JsonProperty("as4ResponseErrors")>
        Public Property As4ResponseErrors As String

        ''' <summary>
        ''' Declared As Object so it accepts any JSON shape; Newtonsoft gives a String for a plain
        ''' text value and a JObject or JArray for structured ones, so callers must check the
        ''' runtime type before using it.
        ''' </summary>
        <JsonProperty("error")>
        Public Property [Error] As Object

        <JsonProperty("errors")>
        Public Property Errors As List(Of ResponseError)


    End Class

    Public NotInheritable Class Address
        Public Property street As String
        Public Property number As String
        Public Property postalCode As String
        Public Property city As String


    End Class

    Public NotInheritable Class RefreshRequest
        Public token As String
        Public refreshToken As String


    End Class

    ''' <summary>
    ''' Here mark is a String, while PaymentReference.mark is a Long, so passing a mark between the
    ''' two needs a conversion.
    ''' </summary>
    Public NotInheritable Class CorrelatedInvoice
        Public Property extSystemId As String
        Public Property mark As String


    End Class

    Public NotInheritable Class SellerElectronicAddress
        Public electronicAddress As String
        Public sellerElectronicAddressSchemeIdentifier As String

    End Class


    ''' <summary>
    ''' The money fields are all Double?, so an unset amount, percentage or rate is Nothing, not
    ''' zero.
    ''' </summary>
    Public NotInheritable Class DocCharge
        Public aadeTaxData As AadeTaxCode
        Public chargeAmount As Double?
        Public chargeBaseAmount As Double?
        Public invoice As Invoice2
        Public chargePercentage As Double?
        Public chargeReason As String
        Public chargeReasonCode As String
        Public vatCategoryCode As String
        Public vatRate As Double?

    End Class


    Public NotInheritable Class PayeeIdentifier
        Public payeeIdentifier As String
        Public payeeSchemeIdentifier As String

    End Class

    ''' <summary>
    ''' mark is a non-nullable Long, so an unset reference holds 0.
    ''' </summary>
    Public NotInheritable Class PaymentReference
        Public Property mark As Long

        Public Property externalSystemId As String

        Public Property paymentinfo As List(Of PaymentInfo)


    End Class


    Public NotInheritable Class ItemPricing
        Public itemGrossPrice As Double?
        Public itemNetPrice As Double?
        Public itemPriceBaseQuantity As Double?
        Public itemPriceBaseQuantityUnitsCode As String
        Public itemPriceDiscount As Double?
    End Class


    ''' <summary>
    ''' Amounts here are Decimal, while InvoiceLine uses Double, so values copied from lines into
    ''' these entries go through a Double-to-Decimal conversion.
    ''' </summary>
    Public NotInheritable Class TaxEntry

        Public Property taxType As Integer

        Public Property taxCategory As Integer

        Public Property taxCategoryUbl As String

        Public Property underlyingValue As Decimal

        Public Property taxAmount As Decimal

        Public Property taxPercent As Decimal
    End Class

    Public NotInheritable Class TaxRepresentative
        Public sellerTaxRepresentativeName As String
        Public sellerTaxRepresentativePostalAddress As SellerTaxRepresentative
        Public sellerTaxRepresentativeVatIdentifier As String

    End Class


    ''' <summary>
    ''' content is a String, so the file data has to be held in a text form.
    ''' </summary>
    Public NotInheritable Class AttachedFile
        Public content As String
        Public filename As String
        Public filepath As String
        Public mimeType As String
    End Class


    Partial Public NotInheritable Class InvoiceDetails
        ''' <summary>
        ''' Nullable, so an invoice with no due date keeps Nothing instead of DateTime.MinValue.
        ''' </summary>
        Public Property paymentDueDate As DateTime?
        Public Property paymentTerms As String
        Public Property buyerReference As String
        ''' <summary>
        ''' Kept alongside buyerReference as a separate field; neither value is copied into the
        ''' other here.
        ''' </summary>
        Public Property buyerReferenceNewBT10 As String
        Public Property buyerIdentifier As String
        Public Property projectReference As String
        Public Property contractReference As String
        ''' <summary>
        ''' creditTransfers, purchaseOrderReference and InvoiceNote are fields while the rest are
        ''' properties, which matters for any serializer or binding code that reads only properties.
        ''' </summary>
        Public creditTransfers As List(Of CreditTransfer)
        Public Property paymentMeansTypeCode As String
        Public purchaseOrderReference As String
        Public InvoiceNote As String
    End Class


End Module
