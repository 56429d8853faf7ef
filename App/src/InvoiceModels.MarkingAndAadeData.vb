' Holds the data-only classes for an invoice's identifiers, totals, tax, payment, contact and
' marking results, with no logic beyond one explicit property accessor. Objects link by reference:
' DocTotal holds AadeDocumentTotals, MarkingResponse wraps InvoiceMarkingResult2 with an error
' list, and several classes point back to an Invoice2. Classes with JsonProperty attributes fix
' their JSON names apart from the VB names. Where an attribute says Required.Always, Json.NET
' throws on deserialize if the member is missing or null, and on serialize if a reference value is
' Nothing. The other classes go out under their own public field and property names.
Partial Friend Module InvoiceModels
    Partial Public NotInheritable Class CountryDocumentHolder
        ''' <summary>
        ''' Backing store for countryDocumentId; it starts as Nothing until the setter runs.
        ''' </summary>
        Private _countryDocumentIdValue As String

        ''' <summary>
        ''' The accessor pair only copies the value, so Nothing, empty or any other string passes
        ''' through unchanged.
        ''' </summary>
        Public Property countryDocumentId As String
            Get
                Return _countryDocumentIdValue
            End Get
            Set(value As String)
                _countryDocumentIdValue = value
            End Set
        End Property
    End Class
    Public NotInheritable Class InvoiceWrapper

        ''' <summary>
        ''' Typed as InvoiceDocument2, whereas InvoiceEmailRequest.Invoice uses InvoiceDocument, so
        ''' the two wrappers do not hold the same type.
        ''' </summary>
        Public Property invoice As InvoiceDocument2

    End Class
    Public NotInheritable Class SellerRegistration
        Public sellerLegalRegistrationIdentifier As String
        Public sellerLegalRegistrationSchemeIdentifier As String
    End Class
    Public NotInheritable Class AadeDocumentTotals

        ''' <summary>
        ''' Every total is a nullable Double, so a total that was never set stays Nothing instead of
        ''' 0, and readers can tell "not supplied" apart from a real zero.
        ''' </summary>
        Public aadeTotalDeductionsAmount As Double?
        Public aadeTotalFeesAmount As Double?
        Public aadeTotalGrossValue As Double?
        Public aadeTotalNetValue As Double?
        Public aadeTotalOtherTaxesAmount As Double?
        Public aadeTotalStampDutyAmount As Double?
        Public aadeTotalVatAmount As Double?
        Public aadeTotalWitheldAmount As Double?
    End Class
    Public NotInheritable Class MarkingOptions
        Public Property AD_IfNotQrCodeNotPrint As Boolean
        Public Property Par_InvoiceTypeCode As String
        Public Property singingauthor As String
        ''' <summary>
        ''' The False initializer matches the Boolean default, so new instances and ones that never
        ''' set this flag behave the same.
        ''' </summary>
        Public Property reverseDeliveryNote As Boolean = False
    End Class
    Public NotInheritable Class InvoiceMarkingResult2

        ''' <summary>
        ''' The brackets only escape the identifier; the property is still named mark, and that is
        ''' the name a serializer sees.
        ''' </summary>
        Public Property [mark] As String
        Public Property cancellationMark As String
        Public Property aadePreviouslySubmittedError228 As String
        Public Property providerUrl As String
        Public Property qrCode As String
        Public Property myDataQrCode As String
        Public Property invoiceId As String
        Public Property verificationHash As String
        Public Property invoiceIdentifier As String

    End Class
    Public NotInheritable Class SignedInvoiceRecord
        Public uid As String
        Public uidHash As String
        Public signingAuthor As String
        Public signatureExpirationDate As String
        Public signature As String
        Public signaturePublicKey As String
        Public signedAt As String
        Public signedContent As String
        Public signedPaymentMethods As String
        ''' <summary>
        ''' These amounts are plain Doubles, not Double?, so an unset amount reads as 0 and cannot
        ''' be told apart from a true zero.
        ''' </summary>
        Public amount As Double
        Public netAmount As Double
        Public vatAmount As Double
        Public vatRate As Double
        Public grossAmount As Double
        Public sellerVat As String
        Public series As String
        Public invoiceTypeCode As String
        Public sellerBranch As String
        Public mark As String
        Public terminalId As String
        Public nspProtocol As String
    End Class
    Public NotInheritable Class CardPaymentRequest
        ''' <summary>
        ''' Integer cannot be Nothing, so for this member Required.Always only matters on
        ''' deserialize: JSON with no "type" key, or with a null there, throws.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("type", Required:=Newtonsoft.Json.Required.Always)>
        Public Property PaymentType As Integer

        <Newtonsoft.Json.JsonProperty("amount", Required:=Newtonsoft.Json.Required.Always)>
        Public Property Amount As Decimal

        <Newtonsoft.Json.JsonProperty("paymentMethodInfo")>
        Public Property PaymentMethodInfo As String

        <Newtonsoft.Json.JsonProperty("tipAmount")>
        Public Property TipAmount As Decimal?

        <Newtonsoft.Json.JsonProperty("transactionId")>
        Public Property TransactionId As String

        <Newtonsoft.Json.JsonProperty("tid")>
        Public Property Tid As String

        <Newtonsoft.Json.JsonProperty("signature")>
        Public Property Signature As String

    End Class
    Public NotInheritable Class TaxInfo
        <Newtonsoft.Json.JsonProperty("taxType", Required:=Newtonsoft.Json.Required.Always)>
        Public Property TaxType As Integer

        ''' <summary>
        ''' Nullable here but a plain Integer in TaxCategoryInfo.taxCategory, so moving a value from
        ''' this class to that one needs a rule for Nothing.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("taxCategory")>
        Public Property TaxCategory As Integer?

        <Newtonsoft.Json.JsonProperty("underlyingValue")>
        Public Property UnderlyingValue As Decimal?

        <Newtonsoft.Json.JsonProperty("taxAmount", Required:=Newtonsoft.Json.Required.Always)>
        Public Property TaxAmount As Decimal

    End Class
    Public NotInheritable Class BuyerIdentifier
        Public buyerIdentifier As String
        Public buyerSchemeIdentifier As String
        ''' <summary>
        ''' If the referenced Invoice2 in turn reaches this object, serializing with Json.NET's
        ''' default reference-loop handling raises an error, so a graph walked this way needs loop
        ''' handling or a cut link.
        ''' </summary>
        Public invoice As Invoice2
    End Class
    Public NotInheritable Class DocTotal
        Public aadeDocTotals As AadeDocumentTotals
        Public amountDueForPayment As Double?
        Public documentLevelAllowancesSum As Double?
        Public documentLevelChargesSum As Double?
        Public exchangeRate As Double?
        Public invoiceLinesNetAmountSum As Double?
        Public invoiceTotalAmountWithVat As Double?
        Public invoiceTotalVatAmount As Double?
        Public invoiceTotalVatAmountInAccountingCurrency As Double?
        Public invoiceTotalWithoutVat As Double?
        Public paidAmount As Double?
        Public roundingAmount As Double?

    End Class
    Public NotInheritable Class InvoiceEmailRequest
        ''' <summary>
        ''' The JSON key is snake_case ("customers_id"), unlike the camelCase keys in the other
        ''' attributed classes, so payloads must match that spelling exactly.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("customers_id", Required:=Newtonsoft.Json.Required.Always)>
        Public Property CustomerId As Integer

        <Newtonsoft.Json.JsonProperty("recipient_email")>
        Public Property RecipientEmail As String

        <Newtonsoft.Json.JsonProperty("invoice", Required:=Newtonsoft.Json.Required.Always)>
        Public Property Invoice As InvoiceDocument

    End Class
    Public NotInheritable Class PostalAddress
        ''' <summary>
        ''' The JSON keys of this class are PascalCase, and PartyName is read and written as "Name",
        ''' so renaming the property does not change the wire format.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("Name", Required:=Newtonsoft.Json.Required.Always)>
        Public Property PartyName As String

        <Newtonsoft.Json.JsonProperty("AddressStreet")>
        Public Property Street As String

        <Newtonsoft.Json.JsonProperty("CityName")>
        Public Property City As String

        <Newtonsoft.Json.JsonProperty("PostalCode")>
        Public Property PostalCode As String

        <Newtonsoft.Json.JsonProperty("Country")>
        Public Property Country As String

    End Class
    Public NotInheritable Class PartyContact
        <Newtonsoft.Json.JsonProperty("name", Required:=Newtonsoft.Json.Required.Always)>
        Public Property ContactName As String

        <Newtonsoft.Json.JsonProperty("email")>
        Public Property EmailAddress As String

        <Newtonsoft.Json.JsonProperty("phone")>
        Public Property PhoneNumber As String

    End Class
    Public NotInheritable Class AadeData
        ''' <summary>
        ''' Date and time are two separate Date? values, so a reader has to take the calendar part
        ''' of one and the clock part of the other itself.
        ''' </summary>
        Public Property aadeDispatchDate As Date?
        Public Property aadeDispatchTime As Date?
        Public Property aadeDocumentIdNo As String
        Public Property aadeFuelInvoice As Boolean?
        Public Property aadeInvoiceIdentifier As String
        Public Property aadeInvoiceTypeCode As String
        Public Property aadeMovePurpose As Integer?
        Public Property aadeSpecialInvoiceCategory As Integer?
        Public Property aadeSupplyAccountNo As String
        Public Property aadeVatPaymentSuspension As Boolean?
        Public Property aadeVehicleNumber As String
        Public Property cancelledByMark As String
        ''' <summary>
        ''' The list properties start as Nothing, not as empty lists, so code that adds items must
        ''' create the list first.
        ''' </summary>
        Public Property expensesClassifications As List(Of ExpenseClassification)
        Public Property incomeClassifications As List(Of ClassificationSummary)
        Public Property invoiceRowTypes As List(Of InvoiceLine)
        Public Property otherCorrelatedEntities As CorrelatedEntities
        Public Property otherTransportDetails As TransportDetails
        Public Property taxTotals As List(Of TaxItem)
        Public Property transmissionFailure As Integer?

    End Class
    Public NotInheritable Class ContactInfo

        Public Property name As String
        Public Property telephone As String
        Public Property electronicMail As String

    End Class
    Public NotInheritable Class LineVatInfo

        Public aadeVatData As AadeVatData
        Public vatAmount As Double?
        Public vatCategoryCode As String
        Public vatRate As Double?

    End Class
    Public NotInheritable Class PaymentInfo2
        Public signingAuthor As String
        Public signature As String
        Public paymentMethodMark As String
        Public transactionId As String
        Public terminalId As String
        Public amount As Double
        Public tipAmount As Double
        Public invoice As Invoice2
        Public paymentMethodInfo As String
        ''' <summary>
        ''' Nullable, unlike CardPaymentRequest.PaymentType, so JSON with no type, or a null one,
        ''' gives Nothing here.
        ''' </summary>
        Public [type] As Integer?
    End Class
    Public NotInheritable Class DeliveryLocation
        Public deliveryLocationIdentifier As String
        Public deliveryLocationSchemeIdentifier As String
    End Class
    Public NotInheritable Class InvoiceNote2
        Public invoice As Invoice2
        Public invoiceNote As String
        Public invoiceNoteSubjectCode As String
    End Class
    Public NotInheritable Class ApiResponse3

        Public Property publishLogs As List(Of PublishLog)
        ''' <summary>
        ''' A plain Integer, so a response that omits status reads as 0.
        ''' </summary>
        Public Property status As Integer
        Public Property errorCode As String
        Public Property errorMessage As String
        Public Property errorCategory As String

    End Class
    Public NotInheritable Class TaxCategoryInfo

        Public Property taxCategory As Integer
        Public Property taxCategoryUbl As String
        ''' <summary>
        ''' Non-nullable Decimals default to 0, so a missing underlyingValue or taxPercent reads as
        ''' zero rather than as absent.
        ''' </summary>
        Public Property underlyingValue As Decimal
        Public Property taxPercent As Decimal

    End Class
    Public NotInheritable Class InvoiceRegistration2

        Public Property uid As String
        Public Property mark As String
        Public Property authenticationCode As String
        Public Property qrCode As String
        Public Property qrUrlAADE As String
        Public Property pdfUploaded As Boolean
        Public Property pdfFileUrl As String
        Public Property cancellationMark As String
        Public Property publishStatus As Integer
        ''' <summary>
        ''' Starts as Nothing; a response with no tokens may leave it null instead of an empty list.
        ''' </summary>
        Public Property paymentTokens As List(Of PaymentAuthorization)

    End Class
    Public NotInheritable Class SellerIdentifier
        Public invoice As Invoice2
        Public sellerIdentifier As String
        Public sellerSchemeIdentifier As String
    End Class
    Public NotInheritable Class MarkingResponse
        ''' <summary>
        ''' The marking result and the error list are set independently; nothing in the class stops
        ''' both, or neither, from being filled.
        ''' </summary>
        Public Property invoiceMarking As InvoiceMarkingResult2
        Public Property errors As List(Of ErrorInfo)

    End Class
End Module
