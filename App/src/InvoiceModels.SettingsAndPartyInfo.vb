' Plain data shapes for invoices: settings, invoice lines and headers, package lists, signatures,
' addresses, income classifications and party details, with no logic of their own. The types
' reference one another: an InvoiceLine3 carries an Invoice2 along with item, VAT and pricing
' objects, and a PartyInfo2 nests a contact. Classes with Newtonsoft.Json attributes fix their
' JSON key names and which members must be present. The other classes expose public fields or
' properties under their own names.
Partial Module InvoiceModels

    ''' <summary>
    ''' Every member is an auto-property with no initializer. A new instance therefore holds False,
    ''' 0, or Nothing for strings and nullable integers until each member is set.
    ''' </summary>
    Public NotInheritable Class Settings2
        ''' <summary>
        ''' Integer? lets an unset value (Nothing) be told apart from a configured 0, and the other
        ''' nullable members work the same way.
        ''' </summary>
        Public Property AD_FPA_EKTOS_Id_Default As Integer?
        Public Property AD_ZeroNetValueNoSent As Boolean
        Public Property AD_GroupingDetails As Boolean
        Public Property AD_CommentsSend As Boolean
        Public Property AD_AutoFilterLinks As Boolean
        Public Property AD_DaysBefore As Integer
        Public Property URL_DCL As String
        Public Property DCL_TypeCompany As Integer?
        Public Property DCL_FIMNumber As String
        Public Property DCL_PelatisDefault As Integer?
        Public Property VehicleNumber As String
        Public Property URL_transfer As String
        Public Property AD_ExportXML As Boolean
    End Class


    Public NotInheritable Class InvoiceLine3
        Public buyerAccountingReference As String
        Public discountAmount As Double
        Public discountPercentage1 As Double
        Public discountPercentage2 As Double
        Public discountPercentage3 As Double
        Public discountTotalAmount As Double
        Public invoice As Invoice2
        ''' <summary>
        ''' None of the list fields is initialized, so each is Nothing on a new line and must be
        ''' assigned before items are added.
        ''' </summary>
        Public invoiceLineAllowances As List(Of LineAdjustment)
        Public invoiceLineCharges As List(Of ChargeInfo)
        Public invoiceLinePeriod As List(Of LinePeriod)
        Public invoicedQuantity As Double
        Public invoicedQuantityUnits As String
        Public isAadeSynopsis As Boolean
        Public itemAttributes As List(Of AttributeEntry)
        Public itemClassificationIdentifiers As List(Of Classification)
        Public itemInfo As ItemInfo
        Public lineNumber As Integer
        Public lineVatInfo As LineVatInfo
        Public netAmount As Double
        Public note As String
        Public objectIdentifier As String
        Public objectIdentifierScheme As String
        Public priceDetails As ItemPricing
        Public purchaseOrderLineReference As String
    End Class

    Public NotInheritable Class InvoiceHeader2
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
        ''' <summary>
        ''' Nested result object, which stays Nothing until it is assigned.
        ''' </summary>
        Public Signature_Response As InvoiceMarkingResult
    End Class

    Public NotInheritable Class PackageContainer
        ''' <summary>
        ''' The explicit name keeps "Packages" capitalized even under a camel-case naming strategy,
        ''' because specified names are not rewritten by default.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("Packages")>
        Public Property Packages As List(Of Package)
    End Class

    Public NotInheritable Class SignatureInfo2
        Public digest As String
        Public signature As String
    End Class

    Public NotInheritable Class BuyerElectronicAddress
        Public buyerElectronicAddress As String
        Public buyerElectronicAddressSchemeIdentifier As String
    End Class

    Public NotInheritable Class DeliveryAddress2
        Public deliveryAddressLine1 As String
        Public deliveryAddressLine2 As String
        Public deliveryAddressLine3 As String
        Public deliveryCity As String
        Public deliveryCountryCode As String
        Public deliveryCountrySubdivision As String
        Public deliveryPostCode As String
    End Class

    Public NotInheritable Class IncomeClassification
        <Newtonsoft.Json.JsonProperty("classificationType")>
        Public Property ClassificationType As String
        ''' <summary>
        ''' With Required.Always, Newtonsoft throws a JsonSerializationException if this key is
        ''' missing or null when reading, or if the value is Nothing when writing.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("classificationCategory", Required:=Newtonsoft.Json.Required.Always)>
        Public Property ClassificationCategory As String
        ''' <summary>
        ''' Decimal holds the amount in base ten, so a JSON value such as 0.1 reads back exactly,
        ''' unlike the Double amounts on lines and headers.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("amount", Required:=Newtonsoft.Json.Required.Always)>
        Public Property Amount As Decimal
    End Class

    Public NotInheritable Class Contact
        <Newtonsoft.Json.JsonProperty("name")>
        Public Property Name As String
        ''' <summary>
        ''' The property name differs from its key, so the value serializes as "email", not
        ''' "Email2".
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("email")>
        Public Property Email2 As String
        <Newtonsoft.Json.JsonProperty("phone")>
        Public Property Phone As String
    End Class

    Public NotInheritable Class PartyInfo2
        ''' <summary>
        ''' Four members (vatNumber, country, branch, name) are Required.Always, so a party missing
        ''' any of them fails to deserialize.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("vatNumber", Required:=Newtonsoft.Json.Required.Always)>
        Public Property VatNumber As String
        <Newtonsoft.Json.JsonProperty("country", Required:=Newtonsoft.Json.Required.Always)>
        Public Property Country As String
        ''' <summary>
        ''' As a non-nullable Integer, a missing "branch" key would otherwise read as 0, and the
        ''' Required setting turns that case into an error.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("branch", Required:=Newtonsoft.Json.Required.Always)>
        Public Property Branch As Integer
        <Newtonsoft.Json.JsonProperty("street")>
        Public Property Street As String
        <Newtonsoft.Json.JsonProperty("number")>
        Public Property Number As String
        <Newtonsoft.Json.JsonProperty("name", Required:=Newtonsoft.Json.Required.Always)>
        Public Property PartyName As String
        <Newtonsoft.Json.JsonProperty("postalCode")>
        Public Property PostalCode As String
        <Newtonsoft.Json.JsonProperty("city")>
        Public Property City As String
        ''' <summary>
        ''' Typed as PartyContact rather than the Contact class above, so JSON under "contact" binds
        ''' to PartyContact's members.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("contact")>
        Public Property Contact As PartyContact
        <Newtonsoft.Json.JsonProperty("LegalRegistrationIdentifier")>
        Public Property LegalRegistrationIdentifier As String
    End Class
End Module
