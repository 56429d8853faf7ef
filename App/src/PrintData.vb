''' <summary>
''' Two data holders with no behaviour of their own. TaxPrintInfo pairs a tax identifier string with
''' a line of text through auto-properties. LineItem keeps one row's numeric and text fields in
''' private variables, which callers reach only through Get and Set method pairs. Neither class
''' validates or derives anything, so each value read back is the last one set, or the type default
''' (0, 0D or Nothing) if it was never set.
''' </summary>
Public NotInheritable Class TaxPrintInfo
    Public Property TaxID As String
    Public Property PrintLine As String

End Class
''' <summary>
''' Fields are exposed through methods rather than properties, so anything that inspects this class
''' for properties finds none.
''' </summary>
Public NotInheritable Class LineItem
    Private _quantity As Integer

    Private _description As String

    ''' <summary>
    ''' _sequence and _level are plain integers, and this class enforces no ordering, uniqueness or
    ''' range on either.
    ''' </summary>
    Private _sequence As Integer

    Private _level As Integer

    Private _unitPrice As Decimal

    Private _code As String

    Private _label As String

    Private _notes As String

    Private _reference As String

    Private _title As String

    Private _owner As String

    Private _region As String

    Private _category As String

    Private _comment As String

    Private _memo As String

    Private _remark As String

    ''' <summary>
    ''' _total is stored separately from _quantity and _unitPrice, and nothing here multiplies them.
    ''' For example, setting quantity 3 and unit price 2.50 leaves the total at 0 until
    ''' SetTotal(7.50) is called.
    ''' </summary>
    Private _total As Decimal

    Public Function GetQuantity() As Integer
        Return _quantity
    End Function

    ''' <summary>
    ''' Accepts any Integer, including zero and negative values, without a range check.
    ''' </summary>
    Public Sub SetQuantity(value As Integer)
        _quantity = value
    End Sub

    Public Function GetDescription() As String
        Return _description
    End Function

    Public Sub SetDescription(value As String)
        _description = value
    End Sub

    Public Function GetSequence() As Integer
        Return _sequence
    End Function

    Public Sub SetSequence(value As Integer)
        _sequence = value
    End Sub

    Public Function GetLevel() As Integer
        Return _level
    End Function

    Public Sub SetLevel(value As Integer)
        _level = value
    End Sub

    Public Function GetUnitPrice() As Decimal
        Return _unitPrice
    End Function

    Public Sub SetUnitPrice(value As Decimal)
        _unitPrice = value
    End Sub

    Public Function GetCode() As String
        Return _code
    End Function

    Public Sub SetCode(value As String)
        _code = value
    End Sub

    Public Function GetLabel() As String
        Return _label
    End Function

    Public Sub SetLabel(value As String)
        _label = value
    End Sub

    Public Function GetNotes() As String
        Return _notes
    End Function

    Public Sub SetNotes(value As String)
        _notes = value
    End Sub

    Public Function GetReference() As String
        Return _reference
    End Function

    Public Sub SetReference(value As String)
        _reference = value
    End Sub

    Public Function GetTitle() As String
        Return _title
    End Function

    Public Sub SetTitle(value As String)
        _title = value
    End Sub

    Public Function GetOwner() As String
        Return _owner
    End Function

    Public Sub SetOwner(value As String)
        _owner = value
    End Sub

    Public Function GetRegion() As String
        Return _region
    End Function

    Public Sub SetRegion(value As String)
        _region = value
    End Sub

    Public Function GetCategory() As String
        Return _category
    End Function

    Public Sub SetCategory(value As String)
        _category = value
    End Sub

    Public Function GetComment() As String
        Return _comment
    End Function

    Public Sub SetComment(value As String)
        _comment = value
    End Sub

    Public Function GetMemo() As String
        Return _memo
    End Function

    Public Sub SetMemo(value As String)
        _memo = value
    End Sub

    Public Function GetRemark() As String
        Return _remark
    End Function

    Public Sub SetRemark(value As String)
        _remark = value
    End Sub

    Public Function GetTotal() As Decimal
        Return _total
    End Function

    ''' <summary>
    ''' Overwrites the stored total without checking it against quantity times unit price.
    ''' </summary>
    Public Sub SetTotal(value As Decimal)
        _total = value
    End Sub

End Class
