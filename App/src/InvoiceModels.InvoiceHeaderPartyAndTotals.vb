' Describes invoice data as plain classes nested in one module: the invoice and its header,
' parties, addresses, totals, classifications, payment and delivery details, plus auth session and
' process-result records. The classes hold data only; the one type with logic is DocumentMetadata,
' whose methods just read and write private fields. Property-based classes marked with
' JsonProperty map to camelCase JSON names through Newtonsoft.Json. Classes built from bare public
' fields serialize under the field names exactly as written. Invoice2 is the root aggregate that
' ties most of the other types together.
Imports Newtonsoft.Json
Imports System.ComponentModel.DataAnnotations

Partial Friend Module InvoiceModels

	Public NotInheritable Class ProcessResult2
		Public Property processId As String

		Public Property externalSystemId As String

		Public Property signature As String

		''' <summary>
		''' Non-nullable, so a result without a status reads as 0 rather than Nothing.
		''' </summary>
		Public Property status As Integer

		Public Property errorCategory As String

		Public Property errorCode As String

		Public Property errorMessage As String
	End Class

	Public NotInheritable Class LinePeriod

		''' <summary>
		''' Both bounds are nullable, so an open-ended period can leave either one unset.
		''' </summary>
		Public startDate As Date?

		Public endDate As Date?

	End Class

	Public NotInheritable Class PaymentInstruction

		Public directDebit As DirectDebit

		Public paymentCardInfo As CardHolder

		Public paymentMeansText As String

		Public paymentMeansTypeCode As String

		Public remittanceInfo As String

	End Class

	Public NotInheritable Class AuthSession

		Public jwt As String

		''' <summary>
		''' Non-nullable Date, so an unset expiration is Date.MinValue and compares earlier than any
		''' real time.
		''' </summary>
		Public jwtExpiration As Date

		Public jwtRefreshToken As String

		''' <summary>
		''' Also defaults to Date.MinValue when never assigned, like jwtExpiration.
		''' </summary>
		Public jwtRefreshTokenExpiration As Date

		Public itemIdentifier As String

		Public subscriptionKey As String

		Public itemFamilyIdentifier As String

		Public appIdentifier As String

		Public url1 As String

		Public url2 As String

	End Class

	Public NotInheritable Class SellerContact

		Public sellerContactEmail As String

		Public sellerContactPhoneNumber As String

		Public sellerContactPoint As String

	End Class

	Public NotInheritable Class Invoice2
		Public aadeData As AadeData

		Public additionalSupportDocs As List(Of AttachedDocumentInfo)

		Public _isBusinessToGovernment As Boolean

		Public buyer As Buyer

		Public buyerAccountingReference As String

		Public buyerIdentifiers As List(Of BuyerIdentifier)

		Public buyerReference As String

		Public contractReference As String

		Public creationDate As Date?

		Public creditTransfers As List(Of CreditTransfer)

		Public delivery As Delivery

		Public dispatchAdviceReference As String

		Public docLevelAllowances As List(Of DocAllowance)

		Public docLevelCharges As List(Of DocCharge)

		Public docTotal As DocTotal

		Public invoiceCurrencyCode As String

		''' <summary>
		''' Unlike the other date fields, this one is a DateTimeOffset and keeps the UTC offset it
		''' was given.
		''' </summary>
		Public invoiceIssueDate As DateTimeOffset?

		Public invoiceLines As List(Of InvoiceLine3)

		Public invoiceNotes As List(Of InvoiceNote2)

		Public invoiceNumber As String

		Public invoiceTypeCode As String

		Public invoicedObjectIdentifier As String

		Public payee As Payee

		Public paymentDueDate As Date?

		Public paymentInstruction As PaymentInstruction

		Public paymentMethods As List(Of PaymentInfo2)

		Public paymentTerms As String

		Public precedingInvoices As List(Of PrecedingInvoice)

		Public processControl As ProcessControl

		Public projectReference As String

		Public purchaseOrderReference As String

		Public receivingAdviceReference As String

		Public salesOrderReference As String

		Public schemeIdentifier As String

		''' <summary>
		''' Boolean fields here default to False, so an omitted value cannot be told apart from an
		''' explicit False.
		''' </summary>
		Public selfPricing As Boolean

		Public seller As Seller

		Public sellerIdentifiers As List(Of SellerIdentifier)

		Public sellerTaxRepresentative As TaxRepresentative

		Public serialNumber As String

		Public seriesNumber As String

		Public tenderOrLotReference As String

		Public vatAccountingCurrencyCode As String

		Public vatBreakdowns As List(Of VatBreakdown)

		Public vatPaidByBuyer As Boolean

		Public vatPointDate As Date?

		Public vatPointDateCode As String
	End Class

	Public NotInheritable Class ShipmentApplication
		Public Property applicationId As String

		Public Property applicationDate As Date

		Public Property TaxOffice As String

		Public Property shipId As String

	End Class

	Public NotInheritable Class InvoicingPeriod

		Public startDate As Date?

		Public endDate As Date?

	End Class

	Public NotInheritable Class BuyerInfo
		Public Property buyerReference As String

		Public Property buyerIdentifier As String

		''' <summary>
		''' Nullable, so a buyer record may carry no value here at all.
		''' </summary>
		Public Property Parastatiko As Integer?

	End Class

	Public NotInheritable Class ItemInfo

		Public buyerIdentifier As String

		Public countryOfOrigin As String

		Public itemInfoDescription As String

		Public itemInfoName As String

		Public sellerIdentifier As String

		Public standardIdentifier As String

		Public standardIdentifierScheme As String

	End Class

	Public NotInheritable Class InvoiceHeader
		Public Property invoiceCode As String

		Public Property invoiceType As String

		Public Property invoiceTypeUbl As String

		Public Property series As String

		''' <summary>
		''' The only numeric part of the header; when unset it is 0, not Nothing.
		''' </summary>
		Public Property SerialNumber As Integer

		''' <summary>
		''' Dates are held as strings and are neither parsed nor checked here, so their format is
		''' whatever the caller writes.
		''' </summary>
		Public Property issueDate As String

		Public Property issueDateStr As String

		Public Property dispatchDate As String

		Public Property dueDate As String

		Public Property invoiceNote As String

		Public Property currency As String

		Public Property selfPricing As Boolean

		''' <summary>
		''' Nullable, so a header can omit this value entirely.
		''' </summary>
		Public Property movePurpose As Integer?

		Public Property fuelInvoice As Boolean

		Public Property paymentTerms As String

		Public Property vatPaymentSuspension As String

	End Class

	Public NotInheritable Class AddressInfo

		<JsonProperty("street")>
		Public Property Street As String

		<JsonProperty("number")>
		Public Property Number As String

		''' <summary>
		''' Required.Always makes Json.NET throw a JsonSerializationException when the property is
		''' missing or null, both on deserialize and on serialize.
		''' </summary>
		<JsonProperty("postalCode", Required:=Required.Always)>
		Public Property PostalCode As String

		<JsonProperty("city", Required:=Required.Always)>
		Public Property City As String

	End Class

	Public NotInheritable Class ExpenseClassification

		Public Property classificationType As String

		Public Property classificationCategory As String

		''' <summary>
		''' Held as Double, so sums are subject to binary rounding, unlike the Decimal amounts in
		''' InvoiceTotals and ClassificationEntry.
		''' </summary>
		Public Property amount As Double

		Public Property vatAmount As Double?

		Public Property vatCategory As Integer?

		Public Property vatExemptionCategory As Integer?

		''' <summary>
		''' Byte? limits the value to 0 through 255; Json.NET throws when converting a number
		''' outside that range.
		''' </summary>
		Public Property ClassificationId As Byte?

	End Class

	Public NotInheritable Class Delivery

		Public actualDeliveryDate As Date?

		Public deliveryAddress As DeliveryAddress2

		Public deliveryInvoicingPeriod As InvoicingPeriod

		Public deliveryLocationIdentifier As DeliveryLocation

		Public partyName As String

	End Class

	Public NotInheritable Class PartyInfo

		<JsonProperty("vatNumber", Required:=Required.Always)>
		Public Property VatNumber As String

		<JsonProperty("country", Required:=Required.Always)>
		Public Property Country As String

		''' <summary>
		''' Because this is a value type, an explicit 0 is accepted while an absent property throws
		''' under Required.Always.
		''' </summary>
		<JsonProperty("branch", Required:=Required.Always)>
		Public Property Branch As Integer

		<JsonProperty("street")>
		Public Property Street As String

		<JsonProperty("number")>
		Public Property Number As String

		<JsonProperty("name", Required:=Required.Always)>
		Public Property Name As String

		<JsonProperty("postalCode")>
		Public Property PostalCode As String

		<JsonProperty("city")>
		Public Property City As String

		''' <summary>
		''' StringLength is checked only by DataAnnotations validation, for example through
		''' Validator; Json.NET ignores it, so longer strings still deserialize.
		''' </summary>
		<JsonProperty("documentIdNo")>
		<StringLength(100)>
		Public Property DocumentIdNo As String

		<JsonProperty("supplyAccountNo")>
		<StringLength(100)>
		Public Property SupplyAccountNo As String

		<JsonProperty("countryDocumentId")>
		Public Property CountryDocumentId As String

		<JsonProperty("contact")>
		Public Property Contact As Contact

	End Class

	Public NotInheritable Class InvoiceTotals

		''' <summary>
		''' The required totals must appear in the JSON. The nullable ones stay Nothing when absent,
		''' which keeps "not sent" distinct from an explicit 0.
		''' </summary>
		<JsonProperty("totalNetValue", Required:=Required.Always)>
		Public Property TotalNetValue As Decimal

		<JsonProperty("totalVatAmount", Required:=Required.Always)>
		Public Property TotalVatAmount As Decimal

		<JsonProperty("totalWithheldAmount")>
		Public Property TotalWithheldAmount As Decimal?

		<JsonProperty("totalStampDutyAmount")>
		Public Property TotalStampDutyAmount As Decimal?

		<JsonProperty("totalFeesAmount")>
		Public Property TotalFeesAmount As Decimal?

		<JsonProperty("totalOtherTaxesAmount")>
		Public Property TotalOtherTaxesAmount As Decimal?

		<JsonProperty("totalDeductionsAmount")>
		Public Property TotalDeductionsAmount As Decimal?

		<JsonProperty("totalGrossValue", Required:=Required.Always)>
		Public Property TotalGrossValue As Decimal

	End Class

	Public NotInheritable Class ClassificationEntry

		<JsonProperty("classificationType")>
		Public Property ClassificationType As String

		<JsonProperty("classificationCategory")>
		Public Property ClassificationCategory As String

		''' <summary>
		''' Nullable, so a classification without an amount keeps Nothing rather than 0.
		''' </summary>
		<JsonProperty("amount")>
		Public Property Amount As Decimal?

	End Class

	Public NotInheritable Class Package

		''' <summary>
		''' Both counts are required integers: a missing value throws, while an explicit 0 passes.
		''' </summary>
		<JsonProperty("packingType", Required:=Required.Always)>
		Public Property PackingType As Integer

		<JsonProperty("packingQuantity", Required:=Required.Always)>
		Public Property PackingQuantity As Integer

		<JsonProperty("otherPackagingTypeTitle")>
		Public Property OtherPackagingTypeTitle As String

	End Class

	Public NotInheritable Class AadeVatData

		Public aadeVatCategory As Integer?

		Public aadeVatExemptionCategory As Integer?

	End Class

	Public NotInheritable Class ProcessIdentifiers
		Public Property processId As String

		Public Property externalSystemId As String

	End Class

	Public NotInheritable Class DocumentMetadata

		''' <summary>
		''' These private fields and the paired methods are not properties, so Json.NET does not
		''' pick them up by default and an instance serializes as an empty object.
		''' </summary>
		Private _numberValue As Integer
		Private _codeValue As String
		Private _referenceValue As String
		Private _titleValue As String

		''' <summary>
		''' Each name is overloaded as a reader and a writer, and the argument count picks one: for
		''' example md.Number(5) stores 5 and md.Number() then returns 5.
		''' </summary>
		Public Function Number() As Integer
			Return _numberValue
		End Function

		Public Sub Number(value As Integer)
			_numberValue = value
		End Sub

		''' <summary>
		''' Code, Reference and Title use the same reader and writer pattern as Number and store
		''' their values in the matching private fields.
		''' </summary>
		Public Function Code() As String
			Return _codeValue
		End Function

		Public Sub Code(value As String)
			_codeValue = value
		End Sub

		Public Function Reference() As String
			Return _referenceValue
		End Function

		Public Sub Reference(value As String)
			_referenceValue = value
		End Sub

		Public Function Title() As String
			Return _titleValue
		End Function

		Public Sub Title(value As String)
			_titleValue = value
		End Sub

	End Class

	Public NotInheritable Class PrecedingInvoice

		''' <summary>
		''' This holds a whole Invoice2, and Invoice2.precedingInvoices holds PrecedingInvoice
		''' objects. If an entry points back to the invoice that lists it, Json.NET's default loop
		''' handling throws during serialization.
		''' </summary>
		Public invoice As Invoice2

		Public precedingInvoiceIssueDate As Date?

		Public precedingInvoiceReference As String

	End Class

	Public NotInheritable Class DirectDebit

		Public bankAssignedCreditorIdentifier As String

		Public debitedAccountIdentifier As String

		Public mandateReferenceIdentifier As String

	End Class

	Public NotInheritable Class AttributeEntry

		''' <summary>
		''' Holds a reference to a line object rather than a copy of its data.
		''' </summary>
		Public invoiceLine As InvoiceLine3

		Public name As String

		Public value As String

	End Class

	Public NotInheritable Class SignatureInfo
		Public Property externalSystemId As String

		Public Property signature As String

	End Class

	Partial Public NotInheritable Class CountryDocumentHolder

		''' <summary>
		''' Uses the same field set as PartyInfo, with a nested Address instead of street fields.
		''' There are no JSON attributes, so names serialize exactly as declared.
		''' </summary>
		Public Property vatNumber As String

		Public Property country As String

		Public Property branch As Integer

		Public Property name As String

		Public Property address As Address

		Public Property documentIdNo As String

		Public Property supplyAccountNo As String

	End Class

End Module
