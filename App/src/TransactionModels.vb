''' <summary>
''' Holds plain data shapes for transactions, with no logic of their own. A PagedTransactions page
''' lists TransactionDetail records in results. Each detail can carry a TransactionBatch in
''' TransactionList, which in turn lists CardTransaction entries. ProcessedTransactionsResult wraps
''' a single string.
''' </summary>
Module TransactionModels

    Public NotInheritable Class TransactionBatch
        ''' <summary>
        ''' Set separately from Transaction, and nothing here keeps this count equal to the list's
        ''' Count.
        ''' </summary>
        Public Property TransactionCount As Integer
        ''' <summary>
        ''' Stays Nothing until assigned, so callers must check it before iterating.
        ''' </summary>
        Public Property Transaction As List(Of CardTransaction)
        Public Property InitialTransaction As String
    End Class

    Public NotInheritable Class CardTransaction
        Public Property id As String
        Public Property ExternalId As String
        ''' <summary>
        ''' Integer here but String in TransactionDetail, so copying between the two needs a
        ''' conversion. CurrencyCode is the reverse: String here and Integer there.
        ''' </summary>
        Public Property TxnType As Integer
        Public Property Timestamp As String
        Public Property VoidTimestamp As String
        Public Property CardPAN As String
        Public Property CardHash As String
        Public Property Approved As Boolean
        Public Property Voided As Boolean
        Public Property STAN As Integer
        Public Property BatchNumber As Integer
        Public Property PosEntryMode As Integer
        Public Property HostResponseCode As String
        Public Property Acquirer As String
        Public Property TID As String
        Public Property MID As String
        Public Property Amount As Integer
        ''' <summary>
        ''' Nullable, so Nothing marks an absent value that is distinct from zero. Instalments
        ''' follows the same rule.
        ''' </summary>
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

    Public NotInheritable Class TransactionDetail
        Public Property id As Long
        Public Property TransactionId As String
        Public Property Status As Integer
        Public Property Result As Integer
        Public Property TxnType As String
        ''' <summary>
        ''' Brackets let the VB keyword serve as a property name. It defaults to False, as
        ''' PreloadTransaction does.
        ''' </summary>
        Public Property [Void] As Boolean = False
        Public Property Amount As Integer
        Public Property CashbackAmount As Integer
        Public Property TipAmount As Integer
        Public Property CurrencyCode As Integer
        Public Property CustomerReference As String
        Public Property Terminal As String
        Public Property Instalments As Integer?
        Public Property Transaction As String
        Public Property InitialTransaction As String
        Public Property PreloadTransaction As Boolean = False
        Public Property Timestamp As String
        Public Property TransactionList As TransactionBatch
    End Class

    Public NotInheritable Class PagedTransactions
        ''' <summary>
        ''' Stored as given and not tied to the length of results.
        ''' </summary>
        Public Property count As Integer
        ''' <summary>
        ''' Bracketed because Next is a VB keyword.
        ''' </summary>
        Public Property [next] As String
        Public Property previous As String
        Public Property results As List(Of TransactionDetail)
    End Class

    Public NotInheritable Class ProcessedTransactionsResult
        Public Property processed_transactions As String
    End Class

End Module
