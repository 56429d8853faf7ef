' Declares sealed, logic-free property classes that carry invoice details, fiscal signature
' values, card payment details, card transaction results and a request identifier. They share no
' state, and no call order applies; any validation, parsing or rounding happens in the code that
' fills or reads them. Several DateTime fields are initialised to Nothing, which for a value type
' means DateTime.MinValue rather than null. Several integers are nullable, so an unset value stays
' distinct from zero.
Partial Module PaymentGateway2
    Public NotInheritable Class PdfVoucherInfo
        Public Property pdf_voucher_link As String
    End Class

    Public NotInheritable Class ServiceInvoiceDetails
        Public Property ServiceType As Integer = 0
        Public Property mixedService As Boolean
        Public Property Isperiodicity As Boolean
        ''' <summary>
        ''' Nothing here yields DateTime.MinValue, so an unset period date cannot be told apart from
        ''' an explicitly assigned MinValue.
        ''' </summary>
        Public Property fromAgreedPeriodDate As DateTime = Nothing
        Public Property toAgreedPeriodDate As DateTime = Nothing
        Public Property periodicity As Integer
        Public Property comments As String
        Public Property transmissionFailure As Boolean
        Public Property creationDateTime As DateTime = Nothing
        Public Property foreignVehicle As Boolean
        Public Property vehicleCategory As String
        Public Property providedServiceCategory As Integer
        Public Property invoiceKind As Integer
        Public Property nonIssueInvoice As Boolean
        Public Property amount As Decimal
        Public Property providedServiceCategoryOther As String
        Public Property entryCompletion As Boolean
        Public Property isDiffVehReturnLocation As Boolean
        Public Property vehicleReturnLocation As String
        Public Property offSiteProvidedService As Integer
        Public Property reasonNonIssueType As Integer
        Public Property commentsUpdate As String
        Public Property QrCode As String
        Public Property FIMNumber As String
        Public Property FIMAA As String
        Public Property FIMIssueDate As DateTime = Nothing
        ''' <summary>
        ''' The issue time is kept in its own DateTime, separate from FIMIssueDate, so any code
        ''' needing a single moment must combine the date part of one with the time part of the
        ''' other.
        ''' </summary>
        Public Property FIMIssueTime As DateTime = Nothing
        Public Property MovementPurpose As Integer
        ''' <summary>
        ''' Nullable, unlike the plain Integer fields above, which read as 0 when never set.
        ''' </summary>
        Public Property TimId2 As Integer?
        Public Property correlateId2 As String
        Public Property correlateIdFIM As String
    End Class
    Public NotInheritable Class FiscalSignatureInfo
        Public Property Uid As String
        Public Property Mark As String
        Public Property SignatureTimestamp As String
        ''' <summary>
        ''' Nothing ties TotalAmount to NetAmount plus VatAmount; any agreement between the three is
        ''' kept only by the code that assigns them.
        ''' </summary>
        Public Property NetAmount As Integer
        Public Property VatAmount As Integer
        Public Property TotalAmount As Integer
        Public Property ProviderId As Integer
        Public Property Signature As String
    End Class

    Public NotInheritable Class CardPaymentDetails
        ''' <summary>
        ''' Nullable here, while TransactionResult.TxnType is a plain Integer, so copying from this
        ''' class into that one needs a value chosen for the Nothing case.
        ''' </summary>
        Public Property TxnType As Integer?
        Public Property Acquirer As String
        Public Property RRN As String
        Public Property AuthCode As String

        '---------------------------------------------------------------
        'extended fields for POS payment
        Public Property DeviceSerialNumber As String
        Public Property DeviceGlobalCounter As String
        Public Property Device_Day_Id As String
        Public Property POS_Trans_SessionNumber As String
        Public Property POS_Trans_BankId As String
        Public Property POS_Trans_TerminalId As String
        Public Property POS_Trans_TransactionId As String
        ''' <summary>
        ''' The POS timestamp is held as text like the other POS_Trans fields; only the amount is
        ''' numeric, so any date parsing is left to callers.
        ''' </summary>
        Public Property POS_Trans_DateTime As String
        Public Property POS_Trans_Amount As Decimal
        Public Property POS_Trans_CardType As String
        Public Property POS_Trans_CardNumber As String
        Public Property POS_Trans_Instalments As Integer?
        '---------------------------------------------------------------
        Public Property PaymentType As Integer = 0

    End Class


#Region "CALYPSO"
    Public NotInheritable Class TransactionResult
        Public Property id As String
        Public Property ExternalId As String
        Public Property TxnType As Integer
        Public Property Timestamp As String
        Public Property VoidTimestamp As String
        Public Property CardPAN As String
        Public Property CardHash As String
        Public Property Approved As Boolean
        Public Property Voided As Boolean
        Public Property STAN As Integer
        Public Property BatchNumber As Integer
        ''' <summary>
        ''' PosEntryMode, DccAmount and Instalments are nullable, so an absent value stays distinct
        ''' from 0.
        ''' </summary>
        Public Property PosEntryMode As Integer?
        Public Property HostResponseCode As String
        Public Property Acquirer As String
        Public Property TID As String
        Public Property MID As String
        ''' <summary>
        ''' Held as Integer, whereas CardPaymentDetails.POS_Trans_Amount is Decimal, so moving
        ''' amounts between the two classes needs an explicit conversion.
        ''' </summary>
        Public Property Amount As Integer
        Public Property DccAmount As Integer?
        Public Property TipAmount As Integer
        Public Property CashbackAmount As Integer
        Public Property LoyaltyRedemptionAmount As Integer
        Public Property Instalments As Integer?
        Public Property RRN As String
        Public Property AuthCode As String
        Public Property OriginalRRN As String
        Public Property OriginalAuthCode As String
        Public Property CurrencyCode As String
        Public Property CustomerReference As String
    End Class
#End Region

#Region "HubFiles"
    Partial Public NotInheritable Class PickupRequest
        ''' <summary>
        ''' Plain string; no identifier format is checked on assignment.
        ''' </summary>
        Public Property uuid As String
    End Class
#End Region

End Module
