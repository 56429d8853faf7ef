' Carries the data of one pickup request as plain settable properties with no logic, so callers
' fill and read it directly.
Partial Module PaymentGateway2
    Partial Public Class PickupRequest
        ''' <summary>
        ''' Nothing in pickUpDate means the request carries no pickup date.
        ''' </summary>
        Public Property integrationUuid As String
        Public Property pickUpDate As Date?
        Public Property recipient As CustomerContact
        ''' <summary>
        ''' There is no initializer, so packages stays Nothing until a list is assigned, and callers
        ''' must set one before adding items.
        ''' </summary>
        Public Property packages As List(Of LineItem)
        Public Property customer_notification As CustomerNotification
        Public Property relatedId As String
        Public Property relatedId2 As String
        Public Property notes As String
        Public Property tracking As PaymentInfo
        Public Property files As PdfVoucherInfo
    End Class
End Module
