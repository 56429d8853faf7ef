''' <summary>
''' The job that ApiClient.SendRequest posts as JSON; Doc stays Nothing unless a document with
''' payments goes with it.
''' </summary>
Public NotInheritable Class JobRequest
    Public Property JobType As String
    Public Property JobParams As String
    Public Property Doc As JobDocument
End Class

Public NotInheritable Class JobDocument
    Public Property Payments As List(Of Object)
End Class
