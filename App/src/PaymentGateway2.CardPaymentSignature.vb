' Produces a fiscal signature for a non-cash payment on a stored document and returns it in a
' FetchResult. The signature is either rebuilt from a previously stored response or obtained from
' one of three signing services. The document is loaded through DataImporter, whose LastResult
' DataSet supplies every header, branch and line value, and its provider value (2, 3 or 6, or 5)
' picks the service and request model. Each path validates the data, builds a JSON request from
' summed line amounts and InvoiceModels.Settings, posts it, and maps the reply into a
' FiscalSignatureInfo with amounts in hundredths. Failures come back as Result = False with
' MessageBack set, because every exception is caught inside.
Imports System.Globalization
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Text
Imports Newtonsoft.Json

Partial Module PaymentGateway2

    ''' <summary>
    ''' Index must be positive and identifies the document to load. Offset picks which of two column
    ''' sets supplies the status, stored response and signature fields. Total is the payment in
    ''' hundredths, so 12345 means 123.45. Attempt 4 skips the stored-response reuse and
    ''' CheckSignature. Attempt 5 fills Uid from signed content, a digest or clear text instead of
    ''' the uid.
    ''' </summary>
    Public Async Function APIE_2_ESKAPE_Noncash_Create_Model(Attempt As Integer, Index As Integer, Offset As Integer, Total As Long, Request As PosSettings2) As Task(Of FetchResult)
        Dim Result4 As New FetchResult
        Try
            ' Zero and negative keys are rejected before any import work is done.
            If Index <= 0 Then
                Result4.MessageBack = CallerVerifier.GetString2(-1144109333)
                Result4.Result = False
                Return Result4
            End If
            ' The import reports through the shared DataImporter.LastResult rather than a return
            ' value, so it must be read right after this await and before anything else runs an
            ' import.
            Await DataImporter.RunFormWithOptionsAsync(Nothing, False, Index, False, True, Nothing, Nothing, False, Nothing, 2, Nothing, False, True, 0)
            If Not DataImporter.LastResult.Success Then
                Result4.MessageBack = CallerVerifier.GetString2(-1144005820) & DataImporter.LastResult.FileName
                Result4.Result = False
                Return Result4
            End If
            Dim Data As DataSet = DataImporter.LastResult.Data
            If Data Is Nothing Then
                Result4.MessageBack = CallerVerifier.GetString2(-1144005848) & CStr(Index) & CallerVerifier.GetString2(-1144005850)
                Result4.Result = False
                Return Result4
            End If
            ' Every header read uses row 0 of the same table, so the import must produce at least
            ' one header row. Otherwise the indexer throws and the outer Catch reports it.
            Dim RowIndex As Integer = CInt(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110426)))
            ' The provider value is recorded on the result before validation, so it is set even
            ' when a later check fails.
            Result4.AADE_Paroxos = RowIndex
            Dim ColumnIndex As Integer = CInt(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110453)))
            Dim RowCount = LicenseManager.RequestSeatCount()
            ' Only providers 2, 3, 5 and 6 have a signing branch below. Any other value fails here
            ' rather than falling through with no result.
            If Not (RowIndex = 2 Or RowIndex = 3 Or RowIndex = 5 Or RowIndex = 6) Then
                Result4.MessageBack = CallerVerifier.GetString2(-1144005459)
                Result4.Result = False
                Return Result4
            End If

            Dim ConnectionString As String = String.Empty
            Dim TableName As String = Request.POS_1155_TerminalId
            Dim Version2 As String = Request.POS_1155_NSP_SignatureId
            Dim Query As String = String.Empty
            Dim Host As String = String.Empty
            Dim Path As String = String.Empty
            Dim StatusCode As Integer
            ' Offset chooses between two parallel column sets. For any Offset other than 1 or 2,
            ' StatusCode stays 0 and the strings stay empty, so the next check rejects the call.
            If Offset = 1 Then
                StatusCode = CInt(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110251)))
                ConnectionString = CStr(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144033291)))
                Query = CStr(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144005550)))
                Host = CStr(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144005581)))
                Path = CStr(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144005608)))
            ElseIf Offset = 2 Then
                StatusCode = CInt(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110279)))
                ConnectionString = CStr(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144033320)))
                Query = CStr(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144005145)))
                Host = CStr(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144005184)))
                Path = CStr(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144005203)))
            End If
            ' The document's status for the chosen set must be 7 or 8 before signing is attempted.
            If Not (New Integer() {7, 8}).Contains(StatusCode) Then
                Result4.MessageBack = CallerVerifier.GetString2(-1144005196)
                Result4.Result = False
                Return Result4
            End If
            ' Token is the document type code. It drives the allowed-list check, how amounts are
            ' summed, and the type field in every request.
            Dim Token As String = Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110755)).ToString
            If Token = String.Empty Then
                Result4.MessageBack = CallerVerifier.GetString2(-1144110815)
                Result4.Result = False
                Return Result4
            End If
            ' An empty or blank POS_1155_MyDataIds allows every type. Otherwise the list is split
            ' on semicolons and matched exactly, without trimming, so an entry with a stray space
            ' does not match.
            If Request.POS_1155_MyDataIds.Trim.Length > 0 Then
                Dim Names As List(Of String) = Request.POS_1155_MyDataIds.Split(New Char() {";"c}).ToList
                If Not Names.Contains(Token) Then
                    Result4.MessageBack = CallerVerifier.GetString2(-1144004885) & Token & CallerVerifier.GetString2(-1144004948)
                    Result4.Result = False
                    Return Result4
                End If
            End If

            ' LoadConfiguration runs before LoadPrintSettings, and LoadPrintSettings fills
            ' InvoiceModels.Settings, which every branch below reads for URLs and credentials.
            DataImporter.LoadConfiguration()
            InvoiceModels.LoadPrintSettings(CStr(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144105457))))
            Dim SellerVat As String = Data.Tables(CallerVerifier.GetString2(-1144106252)).Rows(0)(CallerVerifier.GetString2(-1144106143)).ToString.Trim
            If InvoiceModels.Settings IsNot Nothing Then
                ' When the configured service URL starts with a specific looked-up prefix, the
                ' seller VAT from the branch table is replaced by a fixed value. For providers 3
                ' and 6 the shared Settings credentials are also overwritten, and later readers of
                ' InvoiceModels.Settings see those values.
                If RowIndex = 2 AndAlso InvoiceModels.Settings.Ylida_URLInvoice IsNot Nothing AndAlso InvoiceModels.Settings.Ylida_URLInvoice.StartsWith(CallerVerifier.GetString2(-1144004804)) Then SellerVat = CallerVerifier.GetString2(-1144105039)
                If RowIndex = 5 AndAlso InvoiceModels.Settings.Parochos_URL_Api IsNot Nothing AndAlso InvoiceModels.Settings.Parochos_URL_Api.StartsWith(CallerVerifier.GetString2(-1144105087)) Then SellerVat = CallerVerifier.GetString2(-1144105114)
                If (RowIndex = 3 Or RowIndex = 6) AndAlso InvoiceModels.Settings.ESKAP_One_Call_Send IsNot Nothing AndAlso InvoiceModels.Settings.ESKAP_One_Call_Send.StartsWith(CallerVerifier.GetString2(-1144105098), StringComparison.OrdinalIgnoreCase) Then
                    InvoiceModels.Settings.ESKAP_Username_MePartner = CallerVerifier.GetString2(-1144105173)
                    InvoiceModels.Settings.ESKAP_Password_MePartner = CallerVerifier.GetString2(-1144105157)
                    SellerVat = CallerVerifier.GetString2(-1144105164)
                End If
            End If

            Dim Value As String = String.Empty
            ' The key text joins seller VAT, formatted issue date, branch, type, series and number
            ' with one separator. An empty series is replaced by a fallback. Its hash becomes
            ' Label, which providers 5, 3 and 6 send as their external id or uid.
            Value = SellerVat & CallerVerifier.GetString2(-1144104199) & Format(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144104745)), CallerVerifier.GetString2(-1144098317)) & CallerVerifier.GetString2(-1144104199) & Data.Tables(CallerVerifier.GetString2(-1144106252)).Rows(0)(CallerVerifier.GetString2(-1144098548)) & CallerVerifier.GetString2(-1144104199) & Token & CallerVerifier.GetString2(-1144104199) & IIf(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144104207)) = String.Empty, CallerVerifier.GetString2(-1144099316), Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144104207))) & CallerVerifier.GetString2(-1144104199) & Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144105497))
            Dim Label As String = LicenseManager.HashSha1(Value)
            ' GetProviderCode maps the provider value to the code later parsed with CInt into
            ' ProviderId. A sentinel code means no mapping exists, so the call fails.
            Dim Prefix As String = GetProviderCode(RowIndex)
            If Prefix = CallerVerifier.GetString2(-1144004860) Then
                Result4.MessageBack = CallerVerifier.GetString2(-1144004845)
                Result4.Result = False
                Return Result4
            End If

            Dim Amount2 As Decimal
            Dim Balance As Decimal
            ' For the two type codes matched here, the net amount is simply Total in units (12345
            ' becomes 123.45) and the VAT sum stays 0. Every other type sums the line table
            ' instead.
            If Token = CallerVerifier.GetString2(-1144115890) Or Token = CallerVerifier.GetString2(-1144115583) Then
                Amount2 = CDec(Math.Round(Total / 100, 2, MidpointRounding.AwayFromZero))
            Else
                ' Only lines whose flag column parses to 0 are counted. For one specific type
                ' those lines have their net and VAT zeroed in the DataSet itself before being
                ' added, so that type always sums to 0.
                For Each Current As Object In Data.Tables(CallerVerifier.GetString2(-1144109987)).Rows
                    If AppHelper.ParseIntOrZero(Current(CallerVerifier.GetString2(-1144127086))) = 0 Then
                        If Token = CallerVerifier.GetString2(-1144110219) Then
                            Current(CallerVerifier.GetString2(-1144110034)) = 0
                            Current(CallerVerifier.GetString2(-1144110079)) = 0
                        End If
                        Amount2 = Amount2 + Current(CallerVerifier.GetString2(-1144110034))
                        Balance = Balance + Current(CallerVerifier.GetString2(-1144110079))
                    End If
                Next
            End If

            ' A non-empty stored-response field means the document may already be signed. Attempt
            ' 4 and provider 5 bypass this and always request a fresh signature.
            If ConnectionString.Length > 0 And Attempt <> 4 And RowIndex <> 5 Then
                ' Stored text with the first looked-up prefix is refused outright. Text with the
                ' second prefix is checked further. Any other text is refused in the Else branch.
                If ConnectionString.StartsWith(CallerVerifier.GetString2(-1144033427)) Then
                    Result4.MessageBack = CallerVerifier.GetString2(-1144020828)
                    Result4.Result = False
                    Return Result4
                ElseIf ConnectionString.StartsWith(CallerVerifier.GetString2(-1144020967)) Then
                    ' The text after the first 20 characters is compared with this terminal's id.
                    ' When it differs, the code falls through and signs again for this terminal
                    ' instead of reusing another terminal's result.
                    If TableName = ConnectionString.Substring(20, ConnectionString.Length - 20) Then
                        If Query.Length = 0 Then
                            Result4.MessageBack = CallerVerifier.GetString2(-1144020971)
                            Result4.Result = False
                            Return Result4
                        End If
                        If Host.Length = 0 Then
                            Result4.MessageBack = CallerVerifier.GetString2(-1144020626)
                            Result4.Result = False
                            Return Result4
                        End If
                        Result4.MessageBack = CallerVerifier.GetString2(-1144020719)
                        If RowIndex = 2 Then
                            ' For provider 2 the stored JSON is the full request model, with the
                            ' service reply in Signature_Response. Its decimal amounts are scaled
                            ' by 100, so 10.5 becomes 1050.
                            Dim Account As InvoiceHeader2 = JsonConvert.DeserializeObject(Of InvoiceHeader2)(Path, JsonSettings)
                            Dim Session As New FiscalSignatureInfo
                            If Attempt = 5 Then
                                Session.Uid = Account.Signature_Response.invoiceSignatures(0).signedContent
                            Else
                                Session.Uid = Account.Signature_Response.invoiceSignatures(0).uidHash
                            End If
                            Session.NetAmount = CInt(Account.Signature_Response.invoiceSignatures(0).netAmount * 100)
                            Session.VatAmount = CInt(Account.Signature_Response.invoiceSignatures(0).vatAmount * 100)
                            Session.TotalAmount = CInt(Account.Signature_Response.invoiceSignatures(0).grossAmount * 100)
                            Session.ProviderId = CInt(Prefix)
                            Session.Signature = Account.Signature_Response.invoiceSignatures(0).signature
                            Session.SignatureTimestamp = Format(UnixTimeToLocalDateTime(CDbl(Account.Signature_Response.invoiceSignatures(0).signedAt)), CallerVerifier.GetString2(-1144020386))
                            Result4.ProvidersData = Session
                            Result4.Result = True
                            Return Result4
                        ElseIf RowIndex = 3 Or RowIndex = 6 Then
                            ' For providers 3 and 6 the stored document already holds integer
                            ' hundredths. ProviderId and Signature come from the separate stored
                            ' columns, not from Prefix or the JSON.
                            Dim SignedRequest As SignedInvoiceRequest = JsonConvert.DeserializeObject(Of SignedInvoiceRequest)(Path, JsonSettings)
                            Dim Context As New FiscalSignatureInfo
                            If Attempt = 5 Then
                                Context.Uid = SignedRequest.Signature_Response.digest
                            Else
                                Context.Uid = SignedRequest.document.uid
                            End If
                            Context.NetAmount = SignedRequest.document.netAmount
                            Context.VatAmount = SignedRequest.document.vatAmount
                            Context.TotalAmount = SignedRequest.document.totAmount
                            Context.ProviderId = CInt(Query)
                            Context.Signature = Host
                            Context.SignatureTimestamp = SignedRequest.document.recstamp
                            Result4.ProvidersData = Context
                            Result4.Result = True
                            Return Result4
                        End If
                    End If
                Else
                    Result4.MessageBack = CallerVerifier.GetString2(-1144020447)
                    Result4.Result = False
                    Return Result4
                End If
            End If

            ' Provider 2 sends decimal units: amount is the rounded payment, and gross is the
            ' summed net plus VAT, for example 100.00 + 24.00 = 124.00.
            If RowIndex = 2 Then
                Dim Record As New InvoiceHeader2
                Record.amount = Math.Round(Total / 100, 2, MidpointRounding.AwayFromZero)
                Record.netAmount = Convert.ToDouble(Amount2)
                Record.vatAmount = Convert.ToDouble(Balance)
                Record.vatRate = 0
                Record.grossAmount = Convert.ToDouble(Amount2 + Balance)
                Record.sellerVat = SellerVat
                Record.series = CStr(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144104207)))
                Record.invoiceTypeCode = Token
                Record.sellerBranch = CStr(Data.Tables(CallerVerifier.GetString2(-1144106252)).Rows(0)(CallerVerifier.GetString2(-1144098548)))
                Record.terminalId = TableName
                ' The same NSP code goes to the provider 5 and provider 3/6 branches unchanged.
                ' Only this request sends it upper-cased.
                Record.nspProtocol = GetNspCode(Version2).ToUpper
                ' If Settings itself is Nothing this line throws, and the outer Catch turns that
                ' into a failure message.
                If InvoiceModels.Settings.Ylida_URLsign Is Nothing Then
                    Result4.MessageBack = CallerVerifier.GetString2(-1144020086)
                    Result4.Result = False
                    Return Result4
                End If
                Using Client As New HttpClient()
                    Using SignRequest As New HttpRequestMessage(HttpMethod.Post, InvoiceModels.Settings.Ylida_URLsign)
                        ' Username and password are joined by a looked-up separator and
                        ' Base64-encoded as the authorization parameter. This is set on a client
                        ' created for this one request only.
                        Dim Payload As Byte() = Encoding.ASCII.GetBytes(InvoiceModels.Settings.Ylida_Username & CallerVerifier.GetString2(-1144069676) & InvoiceModels.Settings.Ylida_Password)
                        Client.DefaultRequestHeaders.Authorization = New AuthenticationHeaderValue(CallerVerifier.GetString2(-1144069716), Convert.ToBase64String(Payload))
                        Dim Body As String = JsonConvert.SerializeObject(Record, JsonSettings)
                        ' The request body is kept on the result even when the call later fails.
                        Result4.JSON_Text = Body
                        Dim Content As New StringContent(Body, Nothing, CallerVerifier.GetString2(-1144069704))
                        SignRequest.Content = Content
                        Using Response As HttpResponseMessage = Await Client.SendAsync(SignRequest)
                            Try
                                ' A non-success HTTP status throws here and returns the status
                                ' message without reading the body.
                                Response.EnsureSuccessStatusCode()
                            Catch [Error] As Exception
                                Result4.MessageBack = CallerVerifier.GetString2(-1144020167) & [Error].Message.ToString
                                Result4.Result = False
                                Return Result4
                            End Try
                            Dim ResponseText As String = String.Empty
                            Try
                                ResponseText = Await Response.Content.ReadAsStringAsync()
                                Try
                                    Dim Entry As InvoiceMarkingResult = JsonConvert.DeserializeObject(Of InvoiceMarkingResult)(ResponseText, JsonSettings)
                                    ' Only the first signature entry is used. An empty array
                                    ' throws and is caught below, returning the full exception
                                    ' text.
                                    If Entry.invoiceSignatures(0).signature Is Nothing Then
                                        Result4.MessageBack = CallerVerifier.GetString2(-1144019764) & ResponseText
                                        Result4.Result = False
                                    Else
                                        ' The reply is attached to the request model before
                                        ' CheckSignature, so the object it receives carries both
                                        ' the request and the service response.
                                        Record.Signature_Response = Entry
                                        If Attempt <> 4 Then
                                            ' The marker text starts with the same prefix the
                                            ' reuse branch accepts, followed by the signing time,
                                            ' the separator and the terminal id. That is the shape
                                            ' the terminal comparison there examines.
                                            Dim Locale As String = CallerVerifier.GetString2(-1144020967) & Format(UnixTimeToLocalDateTime(CDbl(Entry.invoiceSignatures(0).signedAt)), CallerVerifier.GetString2(-1144020386)) & CallerVerifier.GetString2(-1144104199) & TableName
                                            ' A false result from CheckSignature fails the call,
                                            ' even though the service has already issued a
                                            ' signature.
                                            If Not CBool(CheckSignature(Index, Offset, Prefix, Entry.invoiceSignatures(0).signature, Nothing, Record, Locale, Nothing)) Then
                                                Result4.MessageBack = CallerVerifier.GetString2(-1144019811)
                                                Result4.Result = False
                                                Return Result4
                                            End If
                                        End If
                                        Dim Handler As New FiscalSignatureInfo
                                        If Attempt = 5 Then
                                            Handler.Uid = Entry.invoiceSignatures(0).signedContent
                                        Else
                                            Handler.Uid = Entry.invoiceSignatures(0).uidHash
                                        End If
                                        ' Decimal units are converted to integer hundredths. CInt
                                        ' rounds to the nearest integer, so 12.345 gives 1234
                                        ' under banker's rounding.
                                        Handler.NetAmount = CInt(Entry.invoiceSignatures(0).netAmount * 100)
                                        Handler.VatAmount = CInt(Entry.invoiceSignatures(0).vatAmount * 100)
                                        Handler.TotalAmount = CInt(Entry.invoiceSignatures(0).grossAmount * 100)
                                        Handler.ProviderId = CInt(Prefix)
                                        Handler.Signature = Entry.invoiceSignatures(0).signature
                                        Handler.SignatureTimestamp = Format(UnixTimeToLocalDateTime(CDbl(Entry.invoiceSignatures(0).signedAt)), CallerVerifier.GetString2(-1144020386))
                                        Result4.ProvidersData = Handler
                                        Result4.Result = True
                                    End If
                                Catch Failure As Exception
                                    Result4.MessageBack = Failure.ToString
                                    Result4.Result = False
                                End Try
                            Catch Fault As Exception
                                Result4.MessageBack = Fault.ToString
                                Result4.Result = False
                            End Try
                        End Using
                    End Using
                End Using
            ElseIf RowIndex = 5 Then
                Dim Submission As New InvoiceSubmission
                ' Provider 5 sends decimal units. Total value is summed net plus VAT, while
                ' paymentAmount is the separately rounded Total in units.
                Submission.totalValue = Amount2 + Balance
                Submission.netValue = Amount2
                Submission.vatAmount = Balance
                Submission.paymentAmount = CDec(Math.Round(Total / 100, 2, MidpointRounding.AwayFromZero))
                Submission.externalSystemId = Label
                Submission.issuerVatNumber = SellerVat
                Try
                    ' The issue date is rebuilt from a formatted date column plus a time column
                    ' and parsed with an invariant culture. Any parse failure falls back to the
                    ' current local time rather than failing the call.
                    Dim Signature2 As String = Format(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144104745)), CallerVerifier.GetString2(-1144116678)) & CallerVerifier.GetString2(-1144118488) & Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144118301))
                    Dim Started As System.DateTime = Date.ParseExact(Signature2, CallerVerifier.GetString2(-1144116727), CultureInfo.InvariantCulture)
                    ' The offset is taken from the local zone for that moment, so LocalDateTime
                    ' gives back the same wall-clock time as the parsed value.
                    Dim Deadline As DateTimeOffset = New DateTimeOffset(Started, TimeZoneInfo.Local.GetUtcOffset(Started))
                    Submission.invoiceIssueDate = Deadline.LocalDateTime
                Catch DateError As Exception
                    Submission.invoiceIssueDate = Now
                End Try
                ' The mark is sent only when its column is non-empty. The same test guards reading
                ' Submission.Mark.Value when building the result.
                If Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110634)).ToString.Length > 0 Then
                    Submission.Mark = Convert.ToInt64(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110634)))
                End If
                Submission.invoiceSeries = IIf(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144104207)) = String.Empty, CallerVerifier.GetString2(-1144099316), Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144104207)))
                Submission.invoiceAA = CStr(Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144105497)))
                Submission.invoiceType = Token
                Submission.companyBranch = CStr(Data.Tables(CallerVerifier.GetString2(-1144106252)).Rows(0)(CallerVerifier.GetString2(-1144098548)))
                Submission.terminalId = TableName
                Submission.nspCode = GetNspCode(Version2)
                If InvoiceModels.Settings.Parochos_URL_Api Is Nothing Then
                    Result4.MessageBack = CallerVerifier.GetString2(-1144020086)
                    Result4.Result = False
                    Return Result4
                End If
                ' The token is checked once with False. Only if that fails is it checked again
                ' with True, and a second failure ends the call before any request is sent.
                If Not InvoiceModels.EnsureTokenValid(False) Then
                    If Not InvoiceModels.EnsureTokenValid(True) Then
                        Result4.MessageBack = CallerVerifier.GetString2(-1144019952)
                        Result4.Result = False
                        Return Result4
                    End If
                End If
                Dim Origin As String = String.Empty
                Dim SaleClient = New HttpClient()
                Dim SecondaryMessage As HttpRequestMessage
                Dim SecondaryResponse As HttpResponseMessage
                ' Both the client and the message are disposed in Finally blocks. A non-success
                ' status throws out of here to the outer Catch, so Origin is only read on success.
                Try
                    SecondaryMessage = New HttpRequestMessage(HttpMethod.Post, TrimTrailingSeparator(InvoiceModels.Settings.Parochos_URL_Api) & CallerVerifier.GetString2(-1144019607))
                    Try
                        SecondaryMessage.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                        SecondaryMessage.Headers.Add(CallerVerifier.GetString2(-1144064860), CallerVerifier.GetString2(-1144064844))
                        SecondaryMessage.Headers.Authorization = New AuthenticationHeaderValue(CallerVerifier.GetString2(-1144064894), InvoiceModels.Settings.Parochos_TokenAccess)
                        Dim Ticket As String = JsonConvert.SerializeObject(Submission, JsonSettings)
                        Result4.JSON_Text = Ticket
                        SecondaryMessage.Content = New StringContent(Ticket, Encoding.UTF8, CallerVerifier.GetString2(-1144069704))
                        SecondaryResponse = Await SaleClient.SendAsync(SecondaryMessage)
                        SecondaryResponse.EnsureSuccessStatusCode()
                        Origin = Await SecondaryResponse.Content.ReadAsStringAsync
                    Finally
                        If Not SecondaryMessage Is Nothing Then
                            CType(SecondaryMessage, IDisposable).Dispose()
                        End If
                    End Try
                Finally
                    If Not SaleClient Is Nothing Then
                        CType(SaleClient, IDisposable).Dispose()
                    End If
                End Try
                ' An empty or null reply body is reported as a failure, not parsed.
                If AppHelper.IsNullOrEmptyValue(Origin) Then
                    Result4.MessageBack = CallerVerifier.GetString2(-1144019593)
                    Result4.Result = False
                    Return Result4
                Else
                    Dim SaleResponse As InvoiceModels.PaymentResponse = Nothing
                    SaleResponse = JsonConvert.DeserializeObject(Of InvoiceModels.PaymentResponse)(Origin, JsonSettings)
                    ' Status 2 in the reply is treated as a rejection. The service's error message
                    ' is returned together with the raw reply.
                    If SaleResponse.status = 2 Then
                        Result4.MessageBack = SaleResponse.errorMessage & CallerVerifier.GetString2(-1144108132) & Origin
                        Result4.Result = False
                        Return Result4
                    End If
                    Dim Scope As New FiscalSignatureInfo
                    If Attempt = 5 Then
                        Scope.Uid = SaleResponse.paymentToken.signatureClearText
                    Else
                        Scope.Uid = SaleResponse.uid
                    End If
                    If Data.Tables(CallerVerifier.GetString2(-1144110655)).Rows(0)(CallerVerifier.GetString2(-1144110634)).ToString.Length > 0 Then
                        Scope.Mark = CStr(Submission.Mark.Value)
                    End If
                    ' Units are converted to integer hundredths with Convert.ToInt32, which rounds
                    ' half to even, so 0.125 * 100 = 12.5 gives 12.
                    Scope.NetAmount = Convert.ToInt32(Submission.netValue * 100)
                    Scope.VatAmount = Convert.ToInt32(Submission.vatAmount * 100)
                    Scope.TotalAmount = Convert.ToInt32(Submission.totalValue * 100)
                    Scope.ProviderId = CInt(Prefix)
                    Scope.Signature = SaleResponse.paymentToken.signature
                    Scope.SignatureTimestamp = Format(SaleResponse.paymentToken.timestamp, CallerVerifier.GetString2(-1144020386))
                    Result4.ProvidersData = Scope
                    Result4.Result = True
                End If
            ElseIf RowIndex = 3 Or RowIndex = 6 Then
                ' Providers 3 and 6 send integer hundredths. Net 8.07 and VAT 1.94 become 807, 194
                ' and a total of 1001, while payAmount is Total as passed in, already in
                ' hundredths.
                Amount2 = Amount2 * 100
                Balance = Balance * 100
                Dim Policy As New SignedInvoiceRequest
                Dim Route As New SubmissionRecord
                Policy.terminalID = TableName
                Policy.username = InvoiceModels.Settings.ESKAP_Username_MePartner
                Policy.password = InvoiceModels.Settings.ESKAP_Password_MePartner
                ' customer_id is parsed with CInt from the settings, so a non-numeric value throws
                ' and is reported by the outer Catch.
                Policy.customer_id = CInt(InvoiceModels.Settings.ESKAP_customers_id)
                Route.uid = Label
                Route.netAmount = Convert.ToInt32(Amount2)
                Route.vatAmount = Convert.ToInt32(Balance)
                Route.totAmount = Convert.ToInt32(Amount2 + Balance)
                Route.payAmount = Total
                ' The timestamp is taken once here. The same text is reused in the CheckSignature
                ' marker and as the result's SignatureTimestamp, so they always agree.
                Route.recstamp = Format(Now, CallerVerifier.GetString2(-1144020386))
                Route.MyDataXml = DataImporter.LastResult.FolderPath
                Policy.document = Route
                Policy.Signature_Response = Nothing

                Dim NspCode As String = GetNspCode(Version2)
                Using RetryClient As New HttpClient()
                    ' The endpoint is the configured signature URL with a looked-up fragment and
                    ' the NSP code appended.
                    Using RetryMessage As New HttpRequestMessage(HttpMethod.Post, InvoiceModels.Settings.ESKAP_createSignature & CallerVerifier.GetString2(-1144019250) & NspCode)
                        RetryMessage.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                        RetryMessage.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                        Dim RetryBody As String = JsonConvert.SerializeObject(Policy, JsonSettings)
                        Result4.JSON_Text = RetryBody
                        Dim RetryContent = New StringContent(RetryBody, Nothing, CallerVerifier.GetString2(-1144069704))
                        RetryMessage.Content = RetryContent
                        Using RetryResponse As HttpResponseMessage = Await RetryClient.SendAsync(RetryMessage)
                            Try
                                RetryResponse.EnsureSuccessStatusCode()
                            Catch SendError As Exception
                                Result4.MessageBack = CallerVerifier.GetString2(-1144019234) & SendError.Message.ToString
                                Result4.Result = False
                                Return Result4
                            End Try
                            Dim Status2 As String = String.Empty
                            Try
                                Status2 = Await RetryResponse.Content.ReadAsStringAsync()
                                Try
                                    ' This reply is parsed without JsonSettings, unlike the other
                                    ' service replies. A missing signature is reported together
                                    ' with the raw body.
                                    Dim Filter As SignatureInfo2 = JsonConvert.DeserializeObject(Of SignatureInfo2)(Status2)
                                    If Filter.signature Is Nothing Then
                                        Result4.MessageBack = CallerVerifier.GetString2(-1144019764) & Status2
                                        Result4.Result = False
                                    Else
                                        ' The reply is attached to the request model before
                                        ' CheckSignature, as in the provider 2 branch.
                                        Policy.Signature_Response = Filter

                                        If Attempt <> 4 Then
                                            Dim Reason As String = CallerVerifier.GetString2(-1144020967) & Route.recstamp & CallerVerifier.GetString2(-1144104199) & TableName
                                            If Not CBool(CheckSignature(Index, Offset, Prefix, Filter.signature, Policy, Nothing, Reason, Nothing)) Then
                                                Result4.MessageBack = CallerVerifier.GetString2(-1144019811)
                                                Result4.Result = False
                                                Return Result4
                                            End If
                                        End If

                                        Dim Cursor As New FiscalSignatureInfo
                                        If Attempt = 5 Then
                                            Cursor.Uid = Filter.digest
                                        Else
                                            ' Without Attempt 5, Uid is the hashed Label sent as
                                            ' the document uid, not a value returned by the
                                            ' service.
                                            Cursor.Uid = Route.uid
                                        End If
                                        ' The amounts come from the request, already in
                                        ' hundredths, not from the service reply.
                                        Cursor.NetAmount = Route.netAmount
                                        Cursor.VatAmount = Route.vatAmount
                                        Cursor.TotalAmount = Route.totAmount
                                        Cursor.ProviderId = CInt(Prefix)
                                        Cursor.Signature = Filter.signature
                                        Cursor.SignatureTimestamp = Route.recstamp
                                        Result4.ProvidersData = Cursor

                                        Result4.Result = True
                                    End If
                                Catch Timeout3 As Exception
                                    Result4.MessageBack = Timeout3.ToString
                                    Result4.Result = False
                                End Try
                            Catch ReadError As Exception
                                Result4.MessageBack = ReadError.ToString
                                Result4.Result = False
                            End Try
                        End Using
                    End Using
                End Using
            End If
        Catch Notice As Exception
            Result4.MessageBack = CallerVerifier.GetString2(-1144019359) & Notice.Message.ToString
            Result4.Result = False
        End Try
        ' Paths that fill the result without an early Return, and paths for a provider that
        ' matched no branch, end here with whatever Result and MessageBack were last set.
        Return Result4
    End Function

End Module
