' Sends an XML request to a web endpoint and returns the reply parsed into a DataSet. The request
' body comes from a format template filled with the user name, password, key and query text, and
' is posted by a freshly prepared HttpWebRequest. Each accessor is a pair of same-named overloads:
' the one with an argument sets a field and the one without returns it. Fetch records the query
' and the raw reply text, so Query and ResponseText describe the most recent call.
Imports System.Xml
Imports System.IO
Imports System.Net

Public NotInheritable Class SoapDataClient
    Private myAFM As String = String.Empty
    Private myPWD As String = String.Empty
    Private myTXT As String = String.Empty
    Private mySOAP As String = String.Empty
    Private XmlOutput As String = String.Empty
    Private disposed As Boolean = False
    Private link As String = CallerVerifier.GetString2(-1143476289)
    ''' <summary>
    ''' Used as a String.Format pattern: {0} receives the user name, {1} the password, {2} the key
    ''' and {3} the query, in that order.
    ''' </summary>
    Private envelope As String = CallerVerifier.GetString2(-1143476362)

#Region "COSTRUTTORI"
    Public Sub New()
        ' costruttore senza parametri
    End Sub

    Public Sub New(ByVal pAFM As String, ByVal pPWD As String, ByVal pTXT As String)
        Me.myAFM = pAFM
        Me.myPWD = pPWD
        Me.myTXT = pTXT
    End Sub
#End Region

#Region "PROPRIETA"
    Public Sub UserName(ByVal value As String)
        myAFM = value
    End Sub

    Public Function UserName() As String
        Return myAFM
    End Function

    Public Sub Password(ByVal value As String)
        myPWD = value
    End Sub

    Public Function Password() As String
        Return myPWD
    End Function

    Public Sub ApiKey(ByVal value As String)
        myTXT = value
    End Sub

    Public Function ApiKey() As String
        Return myTXT
    End Function

    Public Function Query() As String
        Return mySOAP
    End Function

    Public Sub Endpoint(ByVal value As String)
        Me.link = value
    End Sub

    Public Function Endpoint() As String
        Return Me.link
    End Function

    Public Sub RequestTemplate(ByVal value As String)
        Me.envelope = value
    End Sub

    Public Function RequestTemplate() As String
        Return Me.envelope
    End Function


#End Region

#Region "PRIVATE"
    ''' <summary>
    ''' Builds a new request on every call, because an HttpWebRequest can send only one body and get
    ''' only one response.
    ''' </summary>
    Private Function PrepareGateway() As HttpWebRequest
        Dim req As HttpWebRequest = CType(WebRequest.Create(link), HttpWebRequest)
        req.Headers.Add(CallerVerifier.GetString2(-1143475313))
        req.ContentType = CallerVerifier.GetString2(-1143475299)
        req.Accept = CallerVerifier.GetString2(-1143475330)
        req.Method = CallerVerifier.GetString2(-1144034198)
        Return req
    End Function
#End Region

    ''' <summary>
    ''' The argument becomes the query ({3} in the template), not the key, which stays as set by the
    ''' constructor or ApiKey. Values are inserted without escaping, so a value containing &lt; or
    ''' &amp; can make LoadXml throw, and the catch below then returns Nothing.
    ''' </summary>
    Public Function Fetch(ByVal pTXT As String) As DataSet
        mySOAP = pTXT
        Dim nds As DataSet = Nothing
        ' Cleared first, so a call that fails before reading cannot leave the previous reply in
        ' ResponseText.
        XmlOutput = String.Empty
        Try
            Dim req As HttpWebRequest = Me.PrepareGateway

            Dim xdoc As XmlDocument = New XmlDocument()
            xdoc.LoadXml(String.Format(envelope, myAFM, myPWD, myTXT, mySOAP))

            ' The request stream must be closed before GetResponse, otherwise the body is not
            ' completed and the call fails.
            Dim rs As Stream = req.GetRequestStream()
            Try
                xdoc.Save(rs)
            Finally
                If (Not rs Is Nothing) Then DirectCast(rs, IDisposable).Dispose()
            End Try

            Dim response As WebResponse = req.GetResponse()

            Try
                Dim reader As StreamReader = New StreamReader(response.GetResponseStream())
                Try
                    XmlOutput = reader.ReadToEnd()
                    Dim read As StringReader = New StringReader(XmlOutput)
                    nds = New DataSet(CallerVerifier.GetString2(-1143475377))
                    ' ReadXml infers tables and columns from the reply's element structure.
                    nds.ReadXml(read)
                    read.Dispose()
                Finally
                    DirectCast(reader, IDisposable).Dispose()
                End Try
            Finally
                If (Not response Is Nothing) Then DirectCast(response, IDisposable).Dispose()
            End Try
        Catch ex As Exception
            ' Every failure, whether network, XML or parsing, shows a message box and yields
            ' Nothing, so callers must test the result. If parsing alone failed, ResponseText
            ' still holds the raw reply.
            nds = Nothing
            MessageBox.Show(ex.Message, CallerVerifier.GetString2(-1143475363), MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1)
        End Try
        Return nds
    End Function

    Public Function ResponseText() As String
        Return XmlOutput
    End Function

    Public Sub Dispose2()
        Me.Release(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Only sets the flag when disposing is True; there are no resources to free, and repeated
    ''' calls have no further effect.
    ''' </summary>
    Protected Sub Release(ByVal disposing As Boolean)
        If (Not Me.disposed) Then
            If (disposing) Then
                Me.disposed = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Creates a second client with this instance's credentials and uses the same string as key and
    ''' query. It expects the first named table to exist with at least one row: a non-empty
    ''' first-row value selects that table's rows, otherwise the rows of the other table.
    ''' </summary>
    Private Sub TestNewGetAllegatoAFM()
        Dim ggpsMyws As SoapDataClient = New SoapDataClient(UserName(), Password(), CallerVerifier.GetString2(-1143475448))
        Dim ds As DataSet
        Dim dtrow As DataRow

        ds = ggpsMyws.Fetch(CallerVerifier.GetString2(-1143475448))

        If Not ds Is Nothing Then
            If ds.Tables(CallerVerifier.GetString2(-1143475432)).Rows(0).Item(CallerVerifier.GetString2(-1143474964)).ToString.Length > 0 Then
                For Each dtrow In ds.Tables(CallerVerifier.GetString2(-1143475432)).Rows
                Next
            Else
                For Each dtrow In ds.Tables(CallerVerifier.GetString2(-1143474948)).Rows
                Next
            End If
        End If
    End Sub

End Class
