' Sends a JobRequest as JSON to an HTTP service on the local machine and turns the JobRecord it
' returns into values the caller can use. SendRequest serializes the request, waits for the reply
' and deserializes it, and reports failure through a Boolean and an error text instead of
' throwing. ParseResponse then splits the record's pipe-delimited result code. It sets an error
' flag and message from the first part and, depending on the job type, reads a document id, a
' document number and hash-delimited line items. GetResultDescription maps the service's RET_
' codes to fixed Czech messages for one of those job types.
Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json

Public NotInheritable Class ApiClient
    Friend Shared Context As New PaymentGateway2.PosSettings2
    ''' <summary>
    ''' Shared and public, so every SendRequest call posts to whatever address is stored here at
    ''' that moment; by default it points at a service on the local machine.
    ''' </summary>
    Public Shared ServiceUrl As String = "http://127.0.0.1:4045/smaxoptoperation"
    ''' <summary>
    ''' One settings object is used for both directions: output is indented with null members left
    ''' out, reference loops are skipped instead of throwing, and reply members that JobRecord lacks
    ''' are ignored instead of failing deserialization.
    ''' </summary>
    Public Shared JsonSettings As New JsonSerializerSettings() With {
        .Formatting = Formatting.Indented,
        .ReferenceLoopHandling = ReferenceLoopHandling.Ignore,
        .NullValueHandling = NullValueHandling.Ignore,
        .MissingMemberHandling = MissingMemberHandling.Ignore
    }

    ''' <summary>
    ''' Returns True only when the reply was read and deserialized; any exception, including the
    ''' WebException that GetResponse raises for an error HTTP status or a timeout, yields False
    ''' with the exception text in errorMessage. record is reset first, so on failure the caller
    ''' still gets a fresh JobRecord instead of stale data.
    ''' </summary>
    Public Shared Function SendRequest(ByVal request As JobRequest, ByRef record As JobRecord, ByRef errorMessage As String) As Boolean
        errorMessage = String.Empty
        record = New JobRecord
        ' The base timeout is 130000 ms. A request with several payments scales it linearly, so
        ' three payments give 390000 ms; zero or one payment, or a missing Doc or Payments list,
        ' keeps the base value.
        Dim timeout As Integer = 130000
        Try
            If request.Doc IsNot Nothing Then
                If request.Doc.Payments IsNot Nothing Then
                    Dim itemCount As Integer = request.Doc.Payments.Count
                    If (itemCount > 1) Then timeout *= itemCount
                End If
            End If


            ' Serialized before the connection is opened, so a serialization error is caught below
            ' and reported without any network traffic.
            Dim postObj As String = JsonConvert.SerializeObject(request, JsonSettings)
            Dim httpWebRequest As HttpWebRequest = DirectCast(WebRequest.Create(ServiceUrl), HttpWebRequest)
            ' This header goes on every request, ahead of the content settings and the body.
            httpWebRequest.Headers.Add("Api-Key", "YOUR_API_KEY")
            httpWebRequest.ContentType = "application/json"
            httpWebRequest.Accept = "application/json"
            httpWebRequest.Method = "POST"
            ' HttpWebRequest.Timeout is in milliseconds and covers getting the request stream and
            ' the response, not reading the response body.
            httpWebRequest.Timeout = timeout

            ' Disposing the writer closes the request stream, which finishes the body. GetResponse
            ' is called only after that, so the full JSON has been written before the reply is
            ' awaited.
            Using streamWriter As StreamWriter = New StreamWriter(httpWebRequest.GetRequestStream())
                streamWriter.Write(postObj)
            End Using


            Dim httpResponse As HttpWebResponse = DirectCast(httpWebRequest.GetResponse(), HttpWebResponse)
            Using streamReader As StreamReader = New StreamReader(httpResponse.GetResponseStream())

                Dim resultText As String = streamReader.ReadToEnd()
                ' The whole body is read as text before deserializing, and the shared settings let
                ' replies with extra members still map onto JobRecord.
                record = JsonConvert.DeserializeObject(Of JobRecord)(resultText, JsonSettings)

            End Using
        Catch ex As Exception
            errorMessage = ex.Message
            Return False
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Every ByRef output is reset at the start, so the caller never sees values from an earlier
    ''' call. The return value is the list of all pipe-separated parts in order, whatever the job
    ''' type. A null record leaves all outputs at their defaults and hasError False, while an empty
    ''' result code is reported as a communication error. Exceptions are caught and turned into
    ''' hasError with the exception text.
    ''' </summary>
    Public Shared Function ParseResponse(ByVal record As JobRecord, ByRef jobType As String, ByRef hasError As Boolean, ByRef documentId As String, ByRef documentNumber As String, ByRef itemsText As String, ByRef items As List(Of LineItem), ByRef statusCode As String, ByRef message As String) As List(Of String)
        message = String.Empty
        jobType = String.Empty
        hasError = False
        documentId = String.Empty
        documentNumber = String.Empty
        itemsText = String.Empty
        items = New List(Of LineItem)
        statusCode = String.Empty
        Dim results As New List(Of String)
        Dim partSeparator As Char = Char.Parse("|")
        Dim fieldSeparator As Char = Char.Parse("#")
        ' These holders are shared by every item parse below. A failed TryParse sets them to zero
        ' but skips the setter, so the item keeps its own default for that field.
        Dim quantity As Integer = 0
        Dim sequence As Integer = 0
        Dim level As Integer = 0
        Dim unitPrice As Decimal = 0
        Dim total As Decimal = 0
        Try
            If record IsNot Nothing Then
                Dim resultCode As String = record.ResultCode
                jobType = record.JobType
                ' VB string comparison treats Nothing as equal to String.Empty, so a null
                ' ResultCode takes the Else branch and produces the communication error message.
                If resultCode <> String.Empty Then
                    Dim parts As String() = resultCode.Split(partSeparator)
                    Dim partCount As Integer = parts.Length
                    For i As Integer = 0 To partCount - 1
                        results.Add(parts(i))
                    Next

                    ' Any first part containing an exclamation mark sets hasError and becomes
                    ' statusCode. The job branches below can add to the outputs but never set
                    ' hasError back to False.
                    If parts(0).Contains("!") Then
                        hasError = True
                        statusCode = parts(0)
                        ' The 20-part check keeps parts(19) in range; a "!1FES" reply with any
                        ' other part count falls through the chain and the code itself becomes the
                        ' message.
                        If statusCode = "!1FES" AndAlso partCount = 20 Then
                            message = parts(19)
                        ElseIf statusCode = "!1FRM" Then
                            message = "UZL Kod aktivován. Exportujte data z pokladny"
                        ElseIf statusCode = "!1FPR" Then
                            message = "Faktura již vytištěna!"
                        ElseIf statusCode = "!1DEL" Then
                            message = "Doklad zaúčtován. Nelze měnit."
                        ElseIf statusCode = "!1ENA" Then
                            message = "Chyba. Mazaný doklad je aktivován."
                        ElseIf statusCode = "!1DIN" Then
                            message = "Doklad zaúčtován. Opravný doklad v aktivním adresáři."
                        ElseIf statusCode = "!1NIO" Then
                            message = "Nedošlo k přiřazení DOC."
                        ElseIf statusCode = "!1RCE" Then
                            message = "Chyba v atributech."
                        ElseIf statusCode = "!1RFG" Then
                            message = "Chyba reference."
                        ElseIf statusCode = "!1RCSO" Then
                            message = "Formát neplatný parametr nesouhlasí."
                        ElseIf statusCode = "!1RPFR" Then
                            message = "Chyba. Příliš mnoch parametrů."
                        ElseIf statusCode = "!1RMP" Then
                            message = "Chyba. Chybějící parametry."
                        ElseIf statusCode = "!1NIM" Then
                            message = "Chyba potvrzení a řádkových atributů."
                        Else
                            message = statusCode
                        End If
                    End If


                    ' For this job, part 0 must equal "!1HHO". Parts 1 and 2 are the document id
                    ' and number, and every later part is one line item. With fewer than three
                    ' parts the reply is flagged as a print error.
                    If jobType = "JobAddFAK" Then
                        If parts(0) = "!1HHO" Then
                            If partCount >= 3 Then
                                documentId = parts(1)
                                documentNumber = parts(2)
                                For n As Integer = 3 To partCount - 1
                                    Dim part As String = parts(n)
                                    ' itemsText collects the raw item parts joined with no
                                    ' separator. The emptiness check uses this running total, not
                                    ' the current part, so once one part has been non-empty, later
                                    ' empty parts are still split; they give a single field and
                                    ' are skipped by the field count test.
                                    itemsText &= part
                                    If itemsText <> String.Empty Then
                                        Dim fields As String() = part.Split(fieldSeparator)
                                        Dim fieldCount As Integer = fields.Length
                                        ' An item needs at least 16 hash-separated fields, indexes
                                        ' 0 to 15. A 17th field, index 16, is optional and holds
                                        ' the total. For example, a part with 16 fields produces
                                        ' an item without a total, and a part with 15 fields
                                        ' produces no item.
                                        If fieldCount > 15 Then
                                            Dim item As New LineItem
                                            If Integer.TryParse(fields(0), quantity) Then item.SetQuantity(quantity)
                                            item.SetDescription(fields(1))
                                            If Integer.TryParse(fields(2), sequence) Then item.SetSequence(sequence)
                                            If Integer.TryParse(fields(3), level) Then item.SetLevel(level)
                                            ' The dot is replaced with a comma before
                                            ' Decimal.TryParse runs under the thread's current
                                            ' culture, so "12.50" is parsed as "12,50". Fields 0,
                                            ' 2 and 3 are parsed as integers the same way, and the
                                            ' text fields are stored as they are.
                                            If Decimal.TryParse(fields(4).Replace("."c, ","c), unitPrice) Then item.SetUnitPrice(unitPrice)
                                            item.SetCode(fields(5))
                                            item.SetLabel(fields(6))
                                            item.SetNotes(fields(7))
                                            item.SetReference(fields(8))
                                            item.SetTitle(fields(9))
                                            item.SetOwner(fields(10))
                                            item.SetRegion(fields(11))
                                            item.SetCategory(fields(12))
                                            item.SetComment(fields(13))
                                            item.SetMemo(fields(14))
                                            item.SetRemark(fields(15))
                                            If fieldCount > 16 AndAlso Decimal.TryParse(fields(16).Replace("."c, ","c), total) Then item.SetTotal(total)
                                            items.Add(item)
                                        End If
                                    End If
                                Next
                            Else
                                hasError = True
                                message = "Chyba tisku"
                            End If
                        End If
                    End If


                    ' The third part carries a RET_ code. Its description becomes the message, and
                    ' an unknown code gives an empty message. Only the exact text "RET_OK" avoids
                    ' hasError; for example "a|b|RET_NO_AUTH" sets hasError and the
                    ' no-authorization message, and a reply with two parts is an error with no
                    ' message.
                    If jobType = "JobPayFAK" Then
                        If partCount > 2 Then message = GetResultDescription(parts(2))
                        If partCount < 3 OrElse parts(2) <> "RET_OK" Then
                            hasError = True
                        End If
                    End If

                    If jobType = "JobPayPOK" Then
                        ' This job returns at most one item, taken from part 1. A reply that has
                        ' only the "!1POK" part leaves itemsText empty and the item list empty,
                        ' and no print error is set.
                        If parts(0) = "!1POK" Then
                            itemsText = If(partCount > 1, parts(1), String.Empty)
                            If itemsText <> String.Empty Then


                                ' The field layout and the 16-field minimum match the multi-item
                                ' branches, but here the only part is parsed once instead of in a
                                ' loop.
                                Dim fields As String() = itemsText.Split(fieldSeparator)
                                Dim fieldCount As Integer = fields.Length
                                If fieldCount > 15 Then
                                    Dim item As New LineItem
                                    If Integer.TryParse(fields(0), quantity) Then item.SetQuantity(quantity)
                                    item.SetDescription(fields(1))
                                    If Integer.TryParse(fields(2), sequence) Then item.SetSequence(sequence)
                                    If Integer.TryParse(fields(3), level) Then item.SetLevel(level)
                                    If Decimal.TryParse(fields(4).Replace("."c, ","c), unitPrice) Then item.SetUnitPrice(unitPrice)
                                    item.SetCode(fields(5))
                                    item.SetLabel(fields(6))
                                    item.SetNotes(fields(7))
                                    item.SetReference(fields(8))
                                    item.SetTitle(fields(9))
                                    item.SetOwner(fields(10))
                                    item.SetRegion(fields(11))
                                    item.SetCategory(fields(12))
                                    item.SetComment(fields(13))
                                    item.SetMemo(fields(14))
                                    item.SetRemark(fields(15))
                                    If fieldCount > 16 AndAlso Decimal.TryParse(fields(16).Replace("."c, ","c), total) Then item.SetTotal(total)
                                    items.Add(item)
                                End If
                            End If
                        End If
                    End If

                    ' Same layout as the "!1HHO" branch but keyed on "!1HHI": parts 1 and 2 are
                    ' the id and number, and items start at part 3.
                    If jobType = "JobAddPOK" Then
                        If parts(0) = "!1HHI" Then
                            If partCount >= 3 Then
                                documentId = parts(1)
                                documentNumber = parts(2)
                                ' The loop runs from 3 to partCount - 1; with exactly three parts
                                ' it does not run, and the reply yields an id and number with no
                                ' items.
                                For n As Integer = 3 To partCount - 1
                                    Dim part As String = parts(n)
                                    itemsText &= part
                                    If itemsText <> String.Empty Then
                                        Dim fields As String() = part.Split(fieldSeparator)
                                        Dim fieldCount As Integer = fields.Length
                                        If fieldCount > 15 Then
                                            Dim item As New LineItem
                                            If Integer.TryParse(fields(0), quantity) Then item.SetQuantity(quantity)
                                            item.SetDescription(fields(1))
                                            If Integer.TryParse(fields(2), sequence) Then item.SetSequence(sequence)
                                            If Integer.TryParse(fields(3), level) Then item.SetLevel(level)
                                            If Decimal.TryParse(fields(4).Replace("."c, ","c), unitPrice) Then item.SetUnitPrice(unitPrice)
                                            item.SetCode(fields(5))
                                            item.SetLabel(fields(6))
                                            item.SetNotes(fields(7))
                                            item.SetReference(fields(8))
                                            item.SetTitle(fields(9))
                                            item.SetOwner(fields(10))
                                            item.SetRegion(fields(11))
                                            item.SetCategory(fields(12))
                                            item.SetComment(fields(13))
                                            item.SetMemo(fields(14))
                                            item.SetRemark(fields(15))
                                            If fieldCount > 16 AndAlso Decimal.TryParse(fields(16).Replace("."c, ","c), total) Then item.SetTotal(total)
                                            items.Add(item)
                                        End If
                                    End If
                                Next
                            Else
                                hasError = True
                                message = "Chyba tisku"
                            End If
                        End If
                    End If

                    ' This job returns no id or number, so items start at part 1. Only a reply
                    ' that is nothing but "!193" (one part) is flagged as a print error.
                    If jobType = "JobPrintPOK" Then
                        If parts(0) = "!193" Then
                            If partCount >= 2 Then
                                ' With exactly two parts the loop runs once, and the single item
                                ' part is parsed like the items of the other jobs.
                                For n As Integer = 1 To partCount - 1
                                    Dim part As String = parts(n)
                                    itemsText &= part
                                    If itemsText <> String.Empty Then
                                        Dim fields As String() = part.Split(fieldSeparator)
                                        Dim fieldCount As Integer = fields.Length
                                        If fieldCount > 15 Then
                                            Dim item As New LineItem
                                            If Integer.TryParse(fields(0), quantity) Then item.SetQuantity(quantity)
                                            item.SetDescription(fields(1))
                                            If Integer.TryParse(fields(2), sequence) Then item.SetSequence(sequence)
                                            If Integer.TryParse(fields(3), level) Then item.SetLevel(level)
                                            If Decimal.TryParse(fields(4).Replace("."c, ","c), unitPrice) Then item.SetUnitPrice(unitPrice)
                                            item.SetCode(fields(5))
                                            item.SetLabel(fields(6))
                                            item.SetNotes(fields(7))
                                            item.SetReference(fields(8))
                                            item.SetTitle(fields(9))
                                            item.SetOwner(fields(10))
                                            item.SetRegion(fields(11))
                                            item.SetCategory(fields(12))
                                            item.SetComment(fields(13))
                                            item.SetMemo(fields(14))
                                            item.SetRemark(fields(15))
                                            If fieldCount > 16 AndAlso Decimal.TryParse(fields(16).Replace("."c, ","c), total) Then item.SetTotal(total)
                                            items.Add(item)
                                        End If
                                    End If
                                Next
                            Else
                                hasError = True
                                message = "Chyba tisku"
                            End If
                        End If
                    End If
                Else
                    ' Reached when the record exists but its result code is empty or Nothing, so
                    ' no parts are produced and the returned list stays empty.
                    hasError = True
                    message = "Chyba komunikace s informační kasou"
                End If
            End If
        Catch ex As Exception
            hasError = True
            ' results keeps any parts added before the exception, so the caller may get a partly
            ' filled list together with hasError True.
            message = ex.Message
        End Try
        Return results
    End Function


    ''' <summary>
    ''' Plain lookup with no side effects, used by the JobPayFAK branch. Matching is exact and
    ''' case-sensitive, and any code not listed, including Nothing, returns an empty string instead
    ''' of a generic text.
    ''' </summary>
    Public Shared Function GetResultDescription(ByVal code As String) As String
        Select Case code
            Case "RET_OK"
                Return "Doklad zaúčtován."
            Case "RET_NO_AUTH"
                Return "Nemáte autorizaci pro zaúčtování dokladu."
            Case "RET_NO_JOB_ID"
                Return "Identifikátor dokladu JOB nebyl nalezen."
            Case "RET_JOB_INACTIVE"
                Return "Doklad je neaktivní."
            Case "RET_JOB_FINISH"
                Return "Doklad již byl uzavřen."
            Case "RET_JOB_CANCEL"
                Return "Doklad byl stornován."
            Case "RET_NO_DEVICE_ID"
                Return "Nebyl předán identifikátor pokladního zařízení."
            Case "RET_NO_DEVICE_SERIAL"
                Return "Pokladnímu zařízení není přiřazeno sériové číslo."
            Case "RET_DEVICE_USED"
                Return "Sériové číslo pokladního zařízení je již používané."
            Case "RET_LICENCE_EXPIRED"
                Return "Licence expirovala."
            Case "RET_NOT_IMPLEMENTED"
                Return "Nepodporovaná transakce."
            Case "RET_NO_VALID_PARAMETER"
                Return "Chybějící parametry v transakci."
            Case "RET_NO_DIALOG_EXIST"
                Return "Příkaz neobsahuje dialog."
            Case "RET_SYSTEM_ERROR"
                Return "Vyvolána výjimka při zpracování transakce."
            Case "RET_DATABASE_ERROR"
                Return "Při zpracování transakce došlo k chybě db."
            Case "RET_DB_NO_CONNECTION"
                Return "Nelze navázat spojení s databází."
            Case "RET_DB_PK_DUPLICITY"
                Return "Porušení tabulky primárních klíčů."
            Case "RET_DB_NO_RECORD"
                Return "Nebyl nalezen požadovaný záznam."
            Case "RET_ERROR"
                Return "Chyba při zpracování transakce."
            Case "RET_NO_DATA_POK"
                Return "Data daného POK podle UidDevice nejsou v tabulce KEA_DEVICE!"
            Case "RET_OK1"
                Return "Doklad byl vložen do aktivního adresáře"
            Case "RET_UZL_FROZEN"
                Return "Vytištěná účetní závěrka nemaže data v pokladně. Exportujte data pomocí menu „Export dat"
            Case "RET_NO_UZL"
                Return "Účetní závěrka s tímto ID neexistuje"
            Case "RET_UZL_IN_PROGRESS"
                Return "Právě probíhá režim exportu dat. Počkejte na ukončení exportu a zopakujte akci. Probíhající export dat naleznete v menu Export dat"
            Case "RET_UZL_HAS_SIGNATURE"
                Return "Přerušená účetní závěrka. V pokladně je rozdílný počet dokladů v seznamu dokladů zařazených do exportu a fyzickým adresáři."
            Case "RET_TRESHOLD_EXCEEDED"
                Return "Hranice Kč nebo počtu plateb/výplat (Cash Limit) byla překročena. Bude spuštěna účetní závěrka."
            Case "RET_UZL_CLOSE"
                Return "Probíhající účetní uzávěrka byla ukončena. Zkuste akci opakovat pomocí menu Export dat"
            Case "RET_NO_POK"
                Return "Probíhající elektronická část účetní závěrky nemá přiřazen žádný elektronický pokladní doklad."
            Case "RET_DEV_NOT_SEND_EET"
                Return "Nelze tisknout doklad. Pokud chcete tisknout doklad, musíte pokladnu v režimu odeslání EET přepnout do režimu bez odeslání EET. Tato akce je možná v nastavení pokladny, kliknutím pravého tlačítka na označení pokladny v menu. Tato možnost v dané situaci může být omezena nastaveným EET Fail Override."
            Case "RET_NOT_DEV_DB_MANAGER"
                Return "Chyba po zalavení pokladny."
            Case "RET_INVALID_IC"
                Return "Chyba v tisku"
            Case "RET_EET_WAIT"
                Return "EET je na komunikaci"
            Case "RET_EET_ERROR"
                Return "EET chyba. Při tisku došlo k chybě"
            Case "RET_NO_EET_CMS_HOST"
                Return "Pokladna se nemůže autentifikovat u EET serveru: Je nutné stáhnout aktuální certifikát do pokladny!"
            Case "RET_LOGIN_LIMIT_EXCEEDED"
                Return "Byl překročen limit neplatných autentifikací K serveru EET. Nelze používat EET initializace na tomto zařízení."
            Case "RET_CASH_WAIT"
                Return "Pokladna momentálně není připraveno např. uzamčena při zalavení přiřazeného uživatele"
            Case Else
                Return String.Empty
        End Select
    End Function


    ''' <summary>
    ''' Reverses URL-safe Base64 into UTF-8 text. Null, empty or whitespace-only input returns
    ''' Nothing instead of throwing; input that is still not valid Base64 after the fixes below
    ''' makes Convert.FromBase64String throw.
    ''' </summary>
    Private Function DecodeBase64Url(ByVal text As String) As String
        If String.IsNullOrWhiteSpace(text) Then
            Return Nothing
        End If

        ' URL-safe Base64 uses '-' and '_' where standard Base64 uses '+' and '/', so they are
        ' mapped back before decoding.
        text = text.Replace("-"c, "+"c).Replace("_"c, "/"c)

        ' Standard Base64 length must be a multiple of four, and the URL form often drops the '='
        ' padding. For a length of 10, mod4 is 2, so two '=' are added to reach 12; a remainder of
        ' 0 adds nothing.
        Dim mod4 As Integer = text.Length Mod 4
        If mod4 > 0 Then
            text += New String("="c, 4 - mod4)
        End If

        Dim bytes = Convert.FromBase64String(text)
        ' The decoded bytes are read as UTF-8, so byte sequences that are not valid UTF-8 become
        ' replacement characters instead of raising an error.
        Return System.Text.Encoding.UTF8.GetString(bytes)
    End Function
End Class
