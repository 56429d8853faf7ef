' Declares plain data holders for invoice handling: totals, classification summaries, customer and
' submission records, buyer addresses, invoice lines with their taxes and charges, API error
' replies, tokens, payments and public-contract references. None of these types carries logic
' beyond storing values, and SubmissionRecord's constructor is the only code that runs on
' creation. The classes marked with Newtonsoft.Json JsonProperty attributes map to JSON names that
' often differ in case or wording from the property names. Members flagged Required.Always make
' Newtonsoft throw while reading when the key is absent. Several types nest others, such as
' PublicContract holding a BudgetReference and LineAdjustment holding an InvoiceLine3.
Partial Friend Module InvoiceModels

    Partial Public NotInheritable Class InvoiceDetails
        ''' <summary>
        ''' Stays Nothing until CreditorReferenceId is set, so callers must test HasValue before
        ''' reading Value.
        ''' </summary>
        Private _creditorReferenceId As Integer?
        ''' <summary>
        ''' Backs the transmissionFailureId property below, and no other member in this part reads
        ''' or writes it.
        ''' </summary>
        Private _categoryCodeStore As Integer?

        Public Property CreditorReferenceId() As Integer?
            Get
                Return _creditorReferenceId
            End Get
            Set(value As Integer?)
                _creditorReferenceId = value
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes _categoryCodeStore, so setting transmissionFailureId to 5 makes that
        ''' field hold 5, and assigning Nothing clears it.
        ''' </summary>
        Public Property transmissionFailureId() As Integer?
            Get
                Return _categoryCodeStore
            End Get
            Set(value As Integer?)
                _categoryCodeStore = value
            End Set
        End Property

    End Class


    ''' <summary>
    ''' The fields are independent: totalValueStr is set separately from totalValue, and nothing
    ''' here checks that totalNetValue plus totalVatAmount equals totalValue.
    ''' </summary>
    Public NotInheritable Class InvoiceSummary
        Public Property totalNetValue As Decimal
        Public Property totalVatAmount As Decimal
        Public Property totalValue As Decimal
        Public Property totalValueStr As String
        Public Property discount As Decimal
    End Class

    ''' <summary>
    ''' amount is a Double, unlike the Decimal totals elsewhere in this module, and Id is a nullable
    ''' Byte, so it holds either Nothing or a value from 0 to 255.
    ''' </summary>
    Public NotInheritable Class ClassificationSummary
        Public Property classificationType As String
        Public Property classificationCategory As String
        Public Property amount As Double
        Public Property Id As Byte?
    End Class

    ''' <summary>
    ''' Public fields rather than properties, and each starts at its type default until assigned:
    ''' Date.MinValue for hmer, 0 for the integers and Nothing for the strings.
    ''' </summary>
    Public NotInheritable Class CustomerRecord

        Public hmer As Date
        Public timologia As Integer
        Public customers_id As Integer
        Public customers_type As Integer
        Public customers_mob As String
        Public customers_blacklist As Integer
        Public entry_company As String
        Public entry_afm As String
        Public entry_doy As String
    End Class

    ''' <summary>
    ''' The four amounts are whole-number Integers, and uid, recstamp and MyDataXml stay Nothing
    ''' until assigned.
    ''' </summary>
    Public NotInheritable Class SubmissionRecord

        Public uid As String
        Public netAmount As Integer
        Public vatAmount As Integer
        Public totAmount As Integer
        Public payAmount As Integer
        Public recstamp As String
        Public mark As String
        Public MyDataXml As String

        ''' <summary>
        ''' Starts mark as an empty string, so code can read or compare it without a Nothing check
        ''' before a value arrives; the other string fields get no such default.
        ''' </summary>
        Public Sub New()
            mark = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' All seven parts are separate strings with no defaults or validation, so any of them may be
    ''' Nothing.
    ''' </summary>
    Public NotInheritable Class BuyerAddress

        Public buyerAddressLine1 As String
        Public buyerAddressLine2 As String
        Public buyerAddressLine3 As String
        Public buyerCity As String
        Public buyerCountryCode As String
        Public buyerCountrySubdivision As String
        Public buyerPostCode As String

    End Class

    Public NotInheritable Class CodeDescription
        ''' <summary>
        ''' Required.Always makes Newtonsoft throw a JsonSerializationException when the ID key is
        ''' missing or null on reading; Description may be absent and then stays Nothing.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("ID", Required:=Newtonsoft.Json.Required.Always)>
        Public Property Id() As String

        <Newtonsoft.Json.JsonProperty("Description")>
        Public Property Description() As String

    End Class

    ''' <summary>
    ''' The first nine members are Required.Always, so a JSON line lacking any of them fails
    ''' deserialization. The string members among them must also be non-null.
    ''' </summary>
    Public NotInheritable Class InvoiceLine2

        <Newtonsoft.Json.JsonProperty("lineNumber", Required:=Newtonsoft.Json.Required.Always)>
        Public Property LineNumber() As Integer
        <Newtonsoft.Json.JsonProperty("lineDescription", Required:=Newtonsoft.Json.Required.Always)>
        Public Property LineDescription() As String
        ''' <summary>
        ''' StringLength(50) is not enforced by Newtonsoft; it takes effect only where
        ''' DataAnnotations validation runs over the object.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("lineCode", Required:=Newtonsoft.Json.Required.Always)>
        <System.ComponentModel.DataAnnotations.StringLength(50)>
        Public Property LineCode() As String
        <Newtonsoft.Json.JsonProperty("itemDescr")>
        Public Property ItemDescription() As String
        <Newtonsoft.Json.JsonProperty("quantity", Required:=Newtonsoft.Json.Required.Always)>
        Public Property Quantity() As Decimal
        <Newtonsoft.Json.JsonProperty("lineUnitPrice", Required:=Newtonsoft.Json.Required.Always)>
        Public Property LineUnitPrice() As Decimal
        <Newtonsoft.Json.JsonProperty("measurementUnit", Required:=Newtonsoft.Json.Required.Always)>
        Public Property MeasurementUnit() As Integer
        <Newtonsoft.Json.JsonProperty("netValue", Required:=Newtonsoft.Json.Required.Always)>
        Public Property NetValue() As Decimal
        <Newtonsoft.Json.JsonProperty("vatCategory", Required:=Newtonsoft.Json.Required.Always)>
        Public Property VatCategory() As Integer
        <Newtonsoft.Json.JsonProperty("vatAmount", Required:=Newtonsoft.Json.Required.Always)>
        Public Property VatAmount() As Decimal

        ''''''''''' Προαιρετικά '''''''''''''''''''''''''''''''''''''''

        <Newtonsoft.Json.JsonProperty("recType")>
        Public Property RecType() As Integer?
        '(στήλη EleHead_codSUP) προστίθεται από το εκφωνητήριο  
        '  * Για κατηγορία παραστατικού: Πώληση (13.1, 2.1)
        '  Το πεδίο «Κωδικός Ελέγχου Συσκευής Εφαρμογής Fiscal Cash Register ΦΗΜ» λαμβάνει τιμή:
        '    1, όταν η Τιμή Προϊόντος έχει δοθεί ΜΕ ΦΟΡΟ
        '    2, όταν η Τιμή Προϊόντος ΔΙΝΕΤΑΙ ΧΩΡΙΣ ΦΟΡΟ (χονδρική πώληση)
        '  *Για κατηγορία παραστατικού: Επιστροφή Πώλησης (13.2, 2.2) και Ακυρωτικό Λιανικής Πώλησης (13.4, 2.4)
        '  Το πεδίο «Κωδικός Ελέγχου Συσκευής Εφαρμογής Fiscal Cash Register ΦΗΜ» λαμβάνει τιμή: 2.
        <Newtonsoft.Json.JsonProperty("itemCode")>
        <System.ComponentModel.DataAnnotations.StringLength(50)>
        Public Property ItemCode() As String

        ''' <summary>
        ''' The JSON key is the singular fuelCode, but it maps to a list, so the payload carries an
        ''' array under that name.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("fuelCode")>
        Public Property FuelCodes() As List(Of String)
        <Newtonsoft.Json.JsonProperty("invoiceDetailType")>
        Public Property InvoiceDetailType() As Integer?

        ' Με βαση τον ΚΒΣ δεν υπάρχει
        <Newtonsoft.Json.JsonProperty("vatExemptionCategory")>
        Public Property VatExemptionCategory() As Integer?

        ' Ρύθμιση για ανανεώσιμες πηγές ενέργειας (ΑΠΕ)
        <Newtonsoft.Json.JsonProperty("dienergia")>
        Public Property EnergyInfo() As ApplicationRecord

        ''' <summary>
        ''' The optional members from here on are nullable, so an absent key leaves them Nothing
        ''' rather than False or 0, letting callers tell an omitted value from a zero one.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("discountOption")>
        Public Property DiscountOption() As Boolean?

        <Newtonsoft.Json.JsonProperty("withheldAmount")>
        Public Property WithheldAmount() As Decimal?

        <Newtonsoft.Json.JsonProperty("withheldPercentCategory")>
        Public Property WithheldPercentCategory() As Integer?

        <Newtonsoft.Json.JsonProperty("stampDutyAmount")>
        Public Property StampDutyAmount() As Decimal?

        <Newtonsoft.Json.JsonProperty("stampDutyPercentCategory")>
        Public Property StampDutyPercentCategory() As Integer?
        <Newtonsoft.Json.JsonProperty("feesAmount")>
        Public Property FeesAmount() As Decimal?

        <Newtonsoft.Json.JsonProperty("feesPercentCategory")>
        Public Property FeesPercentCategory() As Integer?

        <Newtonsoft.Json.JsonProperty("otherTaxesPercentCategory")>
        Public Property OtherTaxesPercentCategory() As Integer?

        <Newtonsoft.Json.JsonProperty("otherTaxesAmount")>
        Public Property OtherTaxesAmount() As Decimal?

        <Newtonsoft.Json.JsonProperty("deductionsAmount")>
        Public Property DeductionsAmount() As Decimal?

        <Newtonsoft.Json.JsonProperty("lineComments")>
        Public Property LineComments() As String

        <Newtonsoft.Json.JsonProperty("incomeClassification")>
        Public Property IncomeClassifications() As List(Of IncomeClassification)

        <Newtonsoft.Json.JsonProperty("expensesClassification")>
        Public Property ExpenseClassifications() As List(Of ClassificationEntry)

        <Newtonsoft.Json.JsonProperty("quantity15")>
        Public Property Quantity15() As Decimal?

        <Newtonsoft.Json.JsonProperty("TaricNo")>
        Public Property TaricNo() As String

        <Newtonsoft.Json.JsonProperty("otherMeasurementUnitQuantity")>
        Public Property OtherMeasurementUnitQuantity() As Integer?

        <Newtonsoft.Json.JsonProperty("otherMeasurementUnitTitle")>
        Public Property OtherMeasurementUnitTitle() As String

        ''' <summary>
        ''' The explicit name keeps the JSON spelling notVAT195 whatever casing the property uses.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("notVAT195")>
        Public Property NotVat195() As Boolean?


        <Newtonsoft.Json.JsonProperty("classificationIdentifier")>
        Public Property ClassificationIdentifier As String

        'Εκπτώσεις γραμμής
        <Newtonsoft.Json.JsonProperty("AllowanceCharges")>
        Public Property AllowanceCharges() As List(Of AllowanceCharge)

        ' Επιπλέον πληροφορίες γραμμής παραστατικού αγοράς
        <Newtonsoft.Json.JsonProperty("AdditionalProperties")>
        Public Property AdditionalProperties() As List(Of AdditionalProperty)

    End Class

    ''' <summary>
    ''' ChargeIndicator, Reason, Amount, TaxCategoryId and TaxPercentage are required on reading,
    ''' while ReasonCode, VatAmount, TaxExemptionReason and TaxSchemeId may be omitted.
    ''' </summary>
    Public NotInheritable Class ChargeTaxDetail
        <Newtonsoft.Json.JsonProperty("ChargeIndicator", Required:=Newtonsoft.Json.Required.Always)>
        Public Property ChargeIndicator() As Boolean

        ''' <summary>
        ''' The property names are shorter than the JSON keys, so ReasonCode and Reason read
        ''' AllowanceChargeReasonCode and AllowanceChargeReason.
        ''' </summary>
        <Newtonsoft.Json.JsonProperty("AllowanceChargeReasonCode")>
        Public Property ReasonCode() As String

        <Newtonsoft.Json.JsonProperty("AllowanceChargeReason", Required:=Newtonsoft.Json.Required.Always)>
        Public Property Reason() As String

        <Newtonsoft.Json.JsonProperty("Amount", Required:=Newtonsoft.Json.Required.Always)>
        Public Property Amount() As Decimal

        <Newtonsoft.Json.JsonProperty("VatAmount")>
        Public Property VatAmount() As Decimal?

        <Newtonsoft.Json.JsonProperty("TaxCategoryID", Required:=Newtonsoft.Json.Required.Always)>
        Public Property TaxCategoryId() As String

        <Newtonsoft.Json.JsonProperty("TaxPercentage", Required:=Newtonsoft.Json.Required.Always)>
        Public Property TaxPercentage() As Decimal

        <Newtonsoft.Json.JsonProperty("TaxExemptionReason")>
        Public Property TaxExemptionReason() As String

        <Newtonsoft.Json.JsonProperty("TaxSchemeID")>
        Public Property TaxSchemeId() As String

    End Class

    ''' <summary>
    ''' None of the three members is required, so a reply carrying only a message still
    ''' deserializes, and StatusCode keeps whatever text the body holds rather than a number.
    ''' </summary>
    Public NotInheritable Class ResponseError
        'Επιστρεφόμενες απαντήσεις απο API
        <Newtonsoft.Json.JsonProperty("statusCode")>
        Public Property StatusCode() As String

        <Newtonsoft.Json.JsonProperty("message")>
        Public Property Message() As String

        <Newtonsoft.Json.JsonProperty("code")>
        Public Property Code() As String
    End Class

    Public NotInheritable Class BudgetReference

        ''' <summary>
        ''' A plain Integer, so it reads 0 when never set.
        ''' </summary>
        Public Property BudgetType() As Integer
        Public Property identifier() As String

    End Class

    ''' <summary>
    ''' Holds the access token and the refresh token, each with its own expiration Date, which stays
    ''' Date.MinValue until assigned.
    ''' </summary>
    Public NotInheritable Class AuthToken
        Public Token As String ' Auth Bearer Token Κλειδί για την εκτέλεση ενεργειών. 
        Public jwtExpiration As Date
        Public jwtRefreshToken As String ' Auth Bearer Token Κλειδί για την εκτέλεση ανανέωσης του jwt.
        Public jwtRefreshTokenExpiration As Date
    End Class

    ''' <summary>
    ''' tipAmount is stored apart from amount, and nothing here adds the two together.
    ''' </summary>
    Public NotInheritable Class PaymentInfo
        Public Property PaymentType As Integer
        Public Property amount As Decimal
        Public Property paymentMethodInfo As String
        Public Property tipAmount As Decimal
        Public Property signature As String
        Public Property transactionId As String
        Public Property terminalId As String
    End Class

    ''' <summary>
    ''' amount and baseAmount are nullable Doubles, while percentage is a plain Double that defaults
    ''' to 0, so an unset percentage cannot be told from a zero one.
    ''' </summary>
    Public NotInheritable Class LineAdjustment
        Public amount As Double?
        Public baseAmount As Double?
        Public invoiceLine As InvoiceLine3
        Public percentage As Double
        Public reason As String
        Public reasonCode As String
    End Class

    Public NotInheritable Class LegalRegistrationId
        Public payeeLegalRegistrationIdentifier As String
        Public payeeLegalRegistrationSchemeIdentifier As String

    End Class

    ''' <summary>
    ''' These are auto-properties without JsonProperty attributes, so Newtonsoft matches incoming
    ''' keys to the property names as written, ignoring case when reading.
    ''' </summary>
    Public NotInheritable Class InvoiceSubmission

        ' Parsed from json:
        Public Property processId() As String
        Public Property externalSystemId() As String
        ''' <summary>
        ''' A nullable Long that stays Nothing when the key is absent or null.
        ''' </summary>
        Public Property Mark() As Long?
        Public Property issuerVatNumber() As String
        ''' <summary>
        ''' A non-nullable Date, so a missing value leaves Date.MinValue rather than Nothing.
        ''' </summary>
        Public Property invoiceIssueDate() As Date
        Public Property companyBranch() As String
        Public Property invoiceType() As String
        Public Property invoiceSeries() As String
        Public Property invoiceAA() As String
        Public Property netValue() As Decimal
        Public Property vatAmount() As Decimal
        Public Property totalValue() As Decimal
        Public Property paymentAmount() As Decimal
        Public Property terminalId() As String
        Public Property nspCode() As String

    End Class

    ''' <summary>
    ''' budget holds a whole BudgetReference object and is Nothing until one is assigned.
    ''' </summary>
    Public NotInheritable Class PublicContract
        Public Property contractingAuthorityID As String
        Public Property budget() As BudgetReference
        Public Property contractIdentifier As String
        Public Property organizationalUnitName As String
        Public Property organizationalUnitCode As String
    End Class
End Module
