''' <summary>
''' Stand-in for the document service that MainGridForm sends the selected documents to. Its client
''' is not in the source and the service can't be had here: nothing configures it, so IsConfigured
''' is False, and SendDocument refuses every document with an error text.
''' </summary>
Public NotInheritable Class LicenseChecker2
    Public Shared ServerAddress As String = String.Empty
    Public Shared UserName As String = String.Empty
    Public Shared Password As String = String.Empty
    Public Shared DeviceId As String = String.Empty

    Public Shared Function IsConfigured() As Boolean
        Return ServerAddress.Length > 0 AndAlso UserName.Length > 0 AndAlso DeviceId.Length > 0
    End Function

    ''' <summary>
    ''' Returns an empty string for a sent document and the error otherwise; here always the error.
    ''' </summary>
    Public Shared Function SendDocument(ByVal documentId As Long, ByVal server As String, ByVal user As String, ByVal pass As String, ByVal device As String) As String
        Return String.Format("{0} {1}: {2}", NameOf(SendDocument), documentId, server)
    End Function
End Class
