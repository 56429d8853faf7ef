' Holds the shared state and helpers of an import and export module. The settings come from the
' main window and the settings key. The helpers build XML and DataSets from memo text, check paths
' and files, and write card-terminal elements read from the first row of the "Parametry" table.
' LoadConfiguration must run before any call that reads the service fields or
' InvoiceModels.Settings. RunFormWithOptionsAsync replaces LastResult on every run, so readers of
' LastResult see only the latest run. SendPaymentRequest posts JSON identifiers and always hands
' back a ProcessResult object, even when the web call fails.
Imports System.Net
Imports DevExpress.XtraEditors

Partial Module DataImporter

#Region "FILE"

    ''' <summary>
    ''' Set again by both memo-to-DataSet converters just before they write their file, so it holds
    ''' the folder used by the last conversion.
    ''' </summary>
    Private ExportFolder As String
    Public eboks_encoding_utf8 As System.Text.Encoding = New System.Text.UTF8Encoding(False)

    ' The service settings that LoadConfiguration reads: the key pair sent in the request headers
    ' and the addresses of the service's calls. Their names are not in the source, so each is kept
    ' under the settings key by its own name.
    Public ApiKey As String = String.Empty
    Public ApiSecret As String = String.Empty
    Public ceip As String = String.Empty
    Public BaseUrl As String = String.Empty
    Public UploadUrl As String = String.Empty
    Public DownloadUrl As String = String.Empty
    Public ApiEndpoint As String = String.Empty
    Public SettingValue04 As String = String.Empty
    Public SettingValue08 As String = String.Empty
    ' The last message, XML and result of an export or import.
    Public LastMessage As String = String.Empty
    Public ExportedXml As String = String.Empty
    Public XmlContent As String = String.Empty
    Public LastResult As New ReportOptions

    ''' <summary>
    ''' The UTF-8 encoding without byte order mark (eboks_encoding_utf8) under the names the XML
    ''' writers use.
    ''' </summary>
    Public ReadOnly Property Utf8NoBomEncoding As System.Text.Encoding
        Get
            Return eboks_encoding_utf8
        End Get
    End Property
    Public ReadOnly Property ExportEncoding As System.Text.Encoding
        Get
            Return eboks_encoding_utf8
        End Get
    End Property
    Public ReadOnly Property XmlEncoding As System.Text.Encoding
        Get
            Return eboks_encoding_utf8
        End Get
    End Property
    Public ReadOnly Property OutputEncoding As System.Text.Encoding
        Get
            Return eboks_encoding_utf8
        End Get
    End Property
    Public ReadOnly Property DefaultEncoding As System.Text.Encoding
        Get
            Return eboks_encoding_utf8
        End Get
    End Property

    ''' <summary>
    ''' Loads the provider and status settings that the main window keeps (FormLauncher.DocumentType
    ''' and PostingGroup, as JSON) and the service's key pair and addresses from the settings key.
    ''' </summary>
    Public Sub LoadConfiguration()
        ' Each JSON setting is loaded only when the main window holds text for it; an empty value
        ' leaves the earlier InvoiceModels settings in place.
        If Not String.IsNullOrEmpty(FormLauncher.DocumentType) Then InvoiceModels.LoadSettings(FormLauncher.DocumentType)
        If Not String.IsNullOrEmpty(FormLauncher.PostingGroup) Then InvoiceModels.LoadStatus(FormLauncher.PostingGroup)
        ' Without a settings key the service fields keep their current values, which are empty
        ' strings until a key has been read once.
        If DataAccess.SettingsKey Is Nothing Then Return
        ' GetValue returns the given default when a name is absent, so a missing setting reads as
        ' an empty string rather than Nothing.
        ApiKey = CStr(DataAccess.SettingsKey.GetValue("ApiKey", String.Empty))
        ApiSecret = CStr(DataAccess.SettingsKey.GetValue("ApiSecret", String.Empty))
        ceip = CStr(DataAccess.SettingsKey.GetValue("ceip", String.Empty))
        BaseUrl = CStr(DataAccess.SettingsKey.GetValue("BaseUrl", String.Empty))
        UploadUrl = CStr(DataAccess.SettingsKey.GetValue("UploadUrl", String.Empty))
        DownloadUrl = CStr(DataAccess.SettingsKey.GetValue("DownloadUrl", String.Empty))
        ApiEndpoint = CStr(DataAccess.SettingsKey.GetValue("ApiEndpoint", String.Empty))
        SettingValue04 = CStr(DataAccess.SettingsKey.GetValue("SettingValue04", String.Empty))
        SettingValue08 = CStr(DataAccess.SettingsKey.GetValue("SettingValue08", String.Empty))
    End Sub

    ''' <summary>
    ''' Shows an HTML report, or a document file, in a window of its own (modal when asked).
    ''' </summary>
    Public Sub ShowHtmlReport(ByVal html As String, ByVal modal As Boolean)
        ' The browser fills the whole window, so the report resizes with it.
        Dim browser As New WebBrowser With {.Dock = DockStyle.Fill}
        AppHelper.LoadHtmlIntoBrowser(browser, html)
        ShowInWindow(browser, String.Empty, modal)
    End Sub

    ''' <summary>
    ''' Navigating by path lets the browser render the file itself, and the window caption is just
    ''' the file name without its folder.
    ''' </summary>
    Public Sub ShowDocument(ByVal filePath As String, ByVal modal As Boolean)
        Dim browser As New WebBrowser With {.Dock = DockStyle.Fill}
        browser.Navigate(filePath)
        ShowInWindow(browser, IO.Path.GetFileName(filePath), modal)
    End Sub

    ''' <summary>
    ''' Every viewer opens in a centred 900 by 700 window; with modal set, ShowDialog blocks the
    ''' caller until it closes, while Show returns at once.
    ''' </summary>
    Private Sub ShowInWindow(ByVal content As Control, ByVal caption As String, ByVal modal As Boolean)
        Dim window As New XtraForm With {.Text = caption, .Size = New Size(900, 700), .StartPosition = FormStartPosition.CenterScreen}
        window.Controls.Add(content)
        If modal Then window.ShowDialog() Else window.Show()
    End Sub

    ''' <summary>
    ''' RunFormAsync for one record (no second id), keeping what it built in LastResult: whether it
    ''' succeeded, the XML it wrote (FolderPath) and the record's data (Data), which the signature
    ''' requests read afterwards.
    ''' </summary>
    Public Async Function RunFormWithOptionsAsync(form As XtraForm, silent As Boolean, id As Integer, saveFile As Boolean, showAlert As Boolean, requestMemo As MemoEdit, responseMemo As MemoEdit, send As Boolean, statusEdit As TextEdit, mode As Byte, logMemo As MemoEdit, keepOpen As Boolean, keepData As Boolean, retries As Integer) As Task(Of Boolean)
        ' A new ReportOptions per run ensures fields such as FileName or Data from an earlier run
        ' cannot survive into this one.
        LastResult = New ReportOptions
        ' When no request memo is given, a private MemoEdit still catches the XML RunFormAsync
        ' writes, so FolderPath is filled either way.
        Dim xmlMemo As MemoEdit = If(requestMemo, New MemoEdit)
        LastResult.Success = Await RunFormAsync(form, silent, id, 0, saveFile, showAlert, xmlMemo, responseMemo, send, statusEdit, mode, logMemo)
        LastResult.FolderPath = xmlMemo.Text
        ' Only on failure is FileName set, to whatever status text the run left in statusEdit,
        ' giving callers the error message.
        If Not LastResult.Success Then LastResult.FileName = If(statusEdit IsNot Nothing, statusEdit.Text, String.Empty)
        ' The record data is reloaded after the run without messages, in the same mode, so
        ' signature requests read the current state.
        If keepData Then LastResult.Data = LoadReportDataSet(id, False, mode)
        Return LastResult.Success
    End Function

    ''' <summary>
    ''' A record's header table and the company settings table: the load of DataBrowserForm
    ''' (LoadRecordDataSet), which the invoice export shares.
    ''' </summary>
    Public Function LoadReportDataSet(recordId As Integer, showMessages As Boolean, mode As Byte) As DataSet
        Return DataBrowserForm.LoadRecordDataSet(recordId, showMessages, mode)
    End Function

    ''' <summary>
    ''' The text between two markers (DataBrowserForm.ExtractBetween), under the names the forms
    ''' use.
    ''' </summary>
    Public Function ExtractBetween(ByVal text As String, ByVal startMarker As String, ByVal endMarker As String) As String
        Return DataBrowserForm.ExtractBetween(text, startMarker, endMarker)
    End Function

    ''' <summary>
    ''' Returns exactly what ExtractBetween returns for the same arguments; nothing is joined.
    ''' </summary>
    Public Function JoinValues(ByVal text As String, ByVal startMarker As String, ByVal endMarker As String) As String
        Return DataBrowserForm.ExtractBetween(text, startMarker, endMarker)
    End Function

    ''' <summary>
    ''' The record's registration: it sends the record the way the check does (SubmitFormAsync).
    ''' </summary>
    Public Function ValidateAsync(ByVal RecordNumber As Integer, ByVal PrimaryValue As String, ByVal SaveToFolder As Boolean, ByVal ShowProgress As Boolean, ByVal PreviewBox As MemoEdit, ByVal OutputBox As MemoEdit, ByVal SendToServer As Boolean) As Task(Of Boolean)
        ' The task is passed back unawaited, so any exception from SubmitFormAsync surfaces where
        ' the caller awaits it.
        Return SubmitFormAsync(RecordNumber, PrimaryValue, SaveToFolder, ShowProgress, PreviewBox, OutputBox, SendToServer)
    End Function

    ''' <summary>
    ''' Stand-ins for the document manager and help that these menu items open, an outside program
    ''' that can't be had here: they open nothing.
    ''' </summary>
    Public Sub ShowNoteForm(ByVal code As String, ByVal recordKey As String)
    End Sub

    Public Sub ShowDetailForm(ByVal code As String, ByVal recordKey As String)
    End Sub

    Public Sub ShowReport(ByVal owner As XtraForm)
    End Sub

    Public Sub ShowReportPreview(ByVal owner As XtraForm)
    End Sub

    ''' <summary>
    ''' Steps whose code is not in the source: the start-up string load, the tables of the report
    ''' windows (empty) and the automatic link filter (none, so the list keeps its own filter).
    ''' </summary>
    Public Sub LoadStrings()
    End Sub

    Public Function GetReportTable() As DataTable
        Return New DataTable()
    End Function

    Public Function GetLookupTable() As DataTable
        Return New DataTable()
    End Function

    Public Function BuildAutoFilter(ByVal plateNumber As String, ByVal ownerName As String, ByVal isCustomer As Boolean, ByVal fieldName As String) As String
        Return String.Empty
    End Function

    ''' <summary>
    ''' Gets the UTF-16 bytes, converts them to UTF-8 bytes and reads those back through
    ''' Encoding.Default. Each byte is then decoded by the default code page, so text made only of
    ''' ASCII characters comes back unchanged.
    ''' </summary>
    Public Function ConvertUnicodeToUtf8(ByVal text As String) As String

        Dim conv8PL_we As String

        Dim bb1250 As Byte() = System.Text.Encoding.Unicode.GetBytes(text)
        Dim bb10 As Byte() = System.Text.Encoding.Convert(System.Text.Encoding.Unicode, System.Text.Encoding.UTF8, bb1250)

        conv8PL_we = System.Text.Encoding.Default.GetString(bb10)

        Return conv8PL_we

    End Function

    ''' <summary>
    ''' Formats with "N2" in the current culture, which gives two decimals and group separators,
    ''' then turns every comma into a dot. In a culture with a comma decimal separator, 12.5 becomes
    ''' "12,50" and then "12.50".
    ''' </summary>
    Public Function FormatDecimal(ByVal value As Decimal) As String

        Dim x As String

        Try

            ' w value może przyjść liczba dziesiętna z lub bez części ułamkowej
            'miejsce dziesietne = "."

            x = value.ToString("N2").Replace(","c, "."c)

        Catch ex As Exception

            x = 0.ToString("N2").Replace(","c, "."c)

        End Try

        Return x

    End Function

    ''' <summary>
    ''' The alert shows only when nosilent is False and soundplay is True; the text box, when given,
    ''' is always updated first.
    ''' </summary>
    Private Sub ShowStatusText(ByVal message As String, ByVal nosilent As Boolean, ByVal soundplay As Boolean, ByVal utextrichedit As TextEdit)

        Try

            If utextrichedit IsNot Nothing Then utextrichedit.Text = message

            If Not nosilent And soundplay Then GridHelper.ShowTimedAlert(message, 10000)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("" + ex.Message.ToString(), 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Same as ShowStatusText except that the alert is the error style and stays five seconds
    ''' instead of ten.
    ''' </summary>
    Private Sub ShowStatusTextShort(ByVal message As String, ByVal nosilent As Boolean, ByVal soundplay As Boolean, ByVal utextrichedit As TextEdit)

        Try

            If utextrichedit IsNot Nothing Then utextrichedit.Text = message

            If Not nosilent And soundplay Then GridHelper.ShowErrorAlert(message, 5000)

        Catch ex As Exception
            GridHelper.ShowTimedAlert("" + ex.Message.ToString(), 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Splits on single spaces, so runs of spaces yield empty parts; an empty second part sends the
    ''' read to the sixth part. For "HTTP/1.1 404 Not Found" parts(1) is "404", giving 404.
    ''' </summary>
    Private Function ParseResultCode(ByVal text As String) As Integer

        Try

            ' Empty text gives 0. Too few parts or a non-numeric part throws and ends in the
            ' catch, which also gives 0.
            If text.Length = 0 Then
                Return 0
            End If

            Dim parts As String() = text.Split(New Char() {" "c})

            If parts(1) = "" Then
                Return Convert.ToInt32(parts(5))
            End If

            Return Convert.ToInt32(parts(1))

        Catch ex As Exception
            GridHelper.ShowTimedAlert("", 10000)
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' The first Case that matches the response type decides, and its code must be in that case's
    ''' list. Any type matching no case is allowed whatever the code is.
    ''' </summary>
    Private Function IsAllowedResponseCode(ByVal responseType As String, ByVal code As String) As Boolean

        Try

            Dim allowed As Boolean = False

            Select Case responseType
                Case ""
                    allowed = (code = "")
                Case ""
                    allowed = System.Linq.Enumerable.Contains(New String() {"", "", "", ""}, code)
                Case ""
                    allowed = System.Linq.Enumerable.Contains(New String() {"", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}, code)
                Case ""
                    allowed = System.Linq.Enumerable.Contains(New String() {"", "", "", ""}, code)
                Case Else
                    allowed = True
            End Select

            Return allowed

        Catch ex As Exception
            GridHelper.ShowTimedAlert("", 10000)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' An empty result means the settings passed. Otherwise the text is shown to the user: either
    ''' the terminal-field message or the text of any exception, such as a missing table or row.
    ''' </summary>
    Private Function ValidateResponseDataSet(ByVal ds As DataSet, ByVal DBVersion As String) As String

        'sprawdzenie ustawienia nazwy pola z numerem terminala
        Try
            ' Only these two database kinds are checked; for them the terminal field setting must
            ' be exactly "NrTerminala".
            If (DBVersion = "mysql" Or DBVersion = "parochos") And ds.Tables("Parametry").Rows(0).Item("NazwaPolaWykorzystywanegoDoPrzechowywaniaNumeruTerminala") <> "NrTerminala" Then
                Return "Nieprawidłowa nazwa pola z numerem terminala.  Poraw w Konfigurator: Parametry --> Ustawienia 2 pola: NazwaPolaWykorzystywanegoDoPrzechowywaniaNumeruTerminala 
                                                                                                                             (typ: I117)

 Załadowano ustawienia domyślne."
            End If

            Return String.Empty
        Catch ex As Exception
            Return ex.Message.ToString
        End Try

    End Function

    ''' <summary>
    ''' Returns 7 unless a known transaction record parses and its PaymentType is not 0, in which
    ''' case it returns 8. Errors are shown as an alert and leave the 7.
    ''' </summary>
    Public Function GetPaymentStatusCode(ByVal ds As DataSet, ByVal PosId As Integer) As Integer

        Dim nrTransTerId As Integer = 7
        Try
            Dim External_table_5, TerminalId As String

            ' PosId 1 reads the first terminal's pair of setting columns; any other value reads
            ' the second terminal's pair.
            If PosId = 1 Then
                External_table_5 = "NazwaTabeliZewnetrznej_5"
                TerminalId = "NazwaPolaWykorzystywanegoDoPrzechowywaniaNumeruTerminala"
            Else
                External_table_5 = "Wartosc_ParametruTypu_I113"
                TerminalId = "NazwaPolaWykorzystywanegoDoPrzechowywaniaNumeruTerminala_2"
            End If

            Dim wy As PaymentGateway2.CardPaymentDetails

            Dim External_table_53 As String = CStr(ds.Tables("Parametry").Rows(0).Item(External_table_5))

            Dim roby As String = CStr(ds.Tables("Parametry").Rows(0).Item("" + PosId.ToString()))

            ' Both conditions must hold: the table setting is not empty and the terminal field
            ' setting is in the accepted list. Otherwise no parsing is tried and the default
            ' stays.
            If Not AppHelper.IsNullOrEmptyValue(External_table_53) And System.Linq.Enumerable.Contains(New String() {"NrTerminala", ""}, CStr(ds.Tables("Parametry").Rows(0).Item(TerminalId))) Then
                If PaymentGateway2.IsKnownTxnType(CInt(ds.Tables("Parametry").Rows(0).Item("" + PosId.ToString()))) Then
                    wy = PaymentGateway2.ParseTransactionRecord(CInt(ds.Tables("Parametry").Rows(0).Item("" + PosId.ToString())), roby)
                    If wy IsNot Nothing Then
                        If wy.PaymentType = 0 Then nrTransTerId = 7 Else nrTransTerId = 8
                    End If
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("" + ex.Message.ToString, 10000)
        End Try

        Return nrTransTerId

    End Function

    ''' <summary>
    ''' Writes terminal details for one POS into the XML writer, choosing columns by PosId exactly
    ''' as GetPaymentStatusCode does. How the stored value is read depends on whether its
    ''' transaction type is known, or else on the TRYB_LEX30410 mode.
    ''' </summary>
    Public Sub WriteTerminalElements(ByVal wrXml As System.Xml.XmlTextWriter, ByVal ds As DataSet, ByVal PosId As Integer, ByVal prefix As String)

        Try
            Dim External_table_5, TerminalId As String

            If PosId = 1 Then
                External_table_5 = "NazwaTabeliZewnetrznej_5"
                TerminalId = "NazwaPolaWykorzystywanegoDoPrzechowywaniaNumeruTerminala"
            Else
                External_table_5 = "Wartosc_ParametruTypu_I113"
                TerminalId = "NazwaPolaWykorzystywanegoDoPrzechowywaniaNumeruTerminala_2"
            End If

            Dim External_table_53 As String = CStr(ds.Tables("Parametry").Rows(0).Item(External_table_5))

            Dim roby As String = CStr(ds.Tables("Parametry").Rows(0).Item("" + PosId.ToString()))

            If Not AppHelper.IsNullOrEmptyValue(External_table_53) And System.Linq.Enumerable.Contains(New String() {"NrTerminala", ""}, CStr(ds.Tables("Parametry").Rows(0).Item(TerminalId))) Then

                If External_table_53.StartsWith("") Then Return

                AppHelper.WriteOptionalXmlElement(wrXml, "", External_table_53, String.Empty, String.Empty, False)

                ' A known transaction type is parsed by PaymentGateway2 and gives the terminal id
                ' plus a nested element of two prefixed values.
                If PaymentGateway2.IsKnownTxnType(CInt(ds.Tables("Parametry").Rows(0).Item("" + PosId.ToString()))) Then
                    Dim wy As PaymentGateway2.CardPaymentDetails = PaymentGateway2.ParseTransactionRecord(CInt(ds.Tables("Parametry").Rows(0).Item("" + PosId.ToString())), roby)
                    If wy Is Nothing Then
                        GridHelper.ShowTimedAlert("Błąd czytania wartości z bazy danych", 10000)
                    Else
                        AppHelper.WriteOptionalXmlElement(wrXml, "[ewidencja_pos]_[POS_Trans_TerminalId]", wy.POS_Trans_TerminalId, String.Empty, String.Empty, False)
                        wrXml.WriteStartElement("")
                        AppHelper.WriteOptionalXmlElement(wrXml, prefix + "", ds.Tables("Parametry").Rows(0).Item("" + PosId.ToString()), String.Empty, String.Empty, False)
                        AppHelper.WriteOptionalXmlElement(wrXml, prefix + "", ds.Tables("Parametry").Rows(0).Item("" + PosId.ToString()), String.Empty, String.Empty, False)
                        wrXml.WriteEndElement()
                    End If

                ElseIf ds.Tables("Parametry").Rows(0).Item("TRYB_LEX30410") = 2 Then
                    ' The inner Try keeps a bad JSON value to its own alert, so the outer handler
                    ' and later writes are not reached by it.
                    Try
                        Dim wy As PaymentGateway2.CardPaymentDetails = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentGateway2.CardPaymentDetails)(roby)
                        If wy Is Nothing Then
                            GridHelper.ShowTimedAlert("Błąd czytania wartości z bazy danych", 10000)
                        Else
                            AppHelper.WriteOptionalXmlElement(wrXml, "[ewidencja_pos]_[POS_Trans_TerminalId]", wy.POS_Trans_TerminalId, String.Empty, String.Empty, False)
                            wrXml.WriteStartElement("")
                            AppHelper.WriteOptionalXmlElement(wrXml, prefix + "", ds.Tables("Parametry").Rows(0).Item(""), String.Empty, String.Empty, False)
                            AppHelper.WriteOptionalXmlElement(wrXml, prefix + "", ds.Tables("Parametry").Rows(0).Item(""), String.Empty, String.Empty, False)
                            wrXml.WriteEndElement()
                        End If
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert("Bład czytania wartości z bazy danych" + ex.Message.ToString, 10000)
                    End Try

                ElseIf ds.Tables("Parametry").Rows(0).Item("TRYB_LEX30410") = 3 Then
                    Try
                        If AppHelper.IsNullOrEmptyValue(roby) Then
                            GridHelper.ShowTimedAlert("Błąd czytania listy wartości z bazy danych", 10000)
                        Else
                            Dim wy As PaymentGateway2.CardPaymentDetails = Newtonsoft.Json.JsonConvert.DeserializeObject(Of PaymentGateway2.CardPaymentDetails)(roby)
                            If wy IsNot Nothing Then
                                AppHelper.WriteOptionalXmlElement(wrXml, "[ewidencja_pos]_[POS_Trans_TerminalId]", wy.POS_Trans_TerminalId, String.Empty, String.Empty, False)
                            Else
                                GridHelper.ShowTimedAlert("Błąd czytania wartości z bazy danych", 10000)
                            End If
                        End If
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert("Bład czytania wartości z bazy danych" + ex.Message.ToString, 10000)
                    End Try
                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("" + ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Pads a 9-character value with one leading zero, so "123456789" becomes "0123456789"; any
    ''' other length is returned as is.
    ''' </summary>
    Private Function AddLeadingPrefix(ByVal txt As String) As String

        If txt.Length = 9 Then
            Return "0" & txt
        End If

        Return txt

    End Function

    ''' <summary>
    ''' True only for exactly ten digits, so a padded 9-digit value from AddLeadingPrefix passes.
    ''' </summary>
    Private Function MatchesPattern(ByVal txt As String) As Boolean

        Return System.Text.RegularExpressions.Regex.IsMatch(txt, "^\d{10,10}$")

    End Function

    ''' <summary>
    ''' Returns an empty string when the path is set and the message text when it is empty. The same
    ''' message goes to the text box and, when nosilent is False and soundplay is True, to an alert.
    ''' </summary>
    Public Function ValidateFieldValue(ByVal PathFolder As String, ByVal PathDescription As String, ByVal utextrichedit As TextEdit, ByVal nosilent As Boolean, ByVal soundplay As Boolean) As String

        Try

            If PathFolder = String.Empty Then
                Dim result As String = "W bazie danych brak scieżki transferowej dla programu Płatnik:" + vbCrLf + PathDescription + " "

                If utextrichedit IsNot Nothing Then
                    utextrichedit.Text = result
                End If

                If Not nosilent And soundplay Then GridHelper.ShowTimedAlert(result, 10000)

                Return result

            Else
                Return String.Empty

            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert("Nieprzewidziany błąd systemowy w CheckScieżkiFolderPlatnik..." + ex.Message.ToString, 10000)

            Return ex.Message.ToString()

        End Try

    End Function

    ''' <summary>
    ''' Follows the same contract as ValidateFieldValue, but tests that the file exists on disk
    ''' rather than that the path text is filled.
    ''' </summary>
    Public Function CheckFileExists(ByVal PathFile As String, ByVal utextrichedit As TextEdit, ByVal nosilent As Boolean, ByVal soundplay As Boolean) As String

        Try

            If Not IO.File.Exists(PathFile) Then
                Dim result As String = "Brak podanej scieżki/plik transferowy do programu Płatnik:" + vbCrLf + PathFile + " "

                If utextrichedit IsNot Nothing Then
                    utextrichedit.Text = result
                End If

                If Not nosilent And soundplay Then GridHelper.ShowTimedAlert(result, 10000)

                Return result

            Else

                Return String.Empty

            End If


        Catch ex As Exception
            GridHelper.ShowTimedAlert("Nieprzewidziany błąd systemowy w CheckScieżkiPlikPlatnik..." + ex.Message.ToString, 10000)

            Return ex.Message.ToString()

        End Try

    End Function

    ''' <summary>
    ''' Reads the XML file, moves two sections so they follow the employee section in order, then
    ''' writes the document indented to pdfxml as UTF-8 without a byte order mark.
    ''' </summary>
    Private Sub ModifyXmlDocument(ByVal afileXml As String, ByVal pdfxml As String)

        Try
            Dim cnt As String = ReadFileWithEncoding(afileXml, eboks_encoding_utf8)

            Dim doc As New System.Xml.XmlDocument()

            doc.LoadXml(cnt)

            Dim nodeBody As System.Xml.XmlNode = doc.DocumentElement

            Dim nodePracownik As System.Xml.XmlNode = FindChildNode(nodeBody, "PracownikNaPodstawieUmowyCywilnoPrawnej")

            Dim nodePodstawyZak As System.Xml.XmlNode = FindChildNode(nodeBody, "Podstawy")

            Dim nodePodstawyWych As System.Xml.XmlNode = FindChildNode(nodeBody, "")

            ' The second move is anchored on the node just moved, so the order of these two lines
            ' fixes the final order of the three sections.
            nodeBody.InsertAfter(nodePodstawyZak, nodePracownik)
            nodeBody.InsertAfter(nodePodstawyWych, nodePodstawyZak)

            Dim sett As New System.Xml.XmlWriterSettings
            sett.Indent = True
            sett.Encoding = eboks_encoding_utf8

            ' The writer is disposed at the end of Using, which flushes the file; any failure is
            ' only reported as an alert.
            Using w = System.Xml.XmlWriter.Create(pdfxml, sett)
                doc.WriteTo(w)
            End Using

        Catch ex As Exception
            GridHelper.ShowTimedAlert("CreatePlatnikFiles() ... " + ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Searches only the direct children of root and returns the first whose qualified Name
    ''' matches, or Nothing when none does.
    ''' </summary>
    Private Function FindChildNode(ByVal root As System.Xml.XmlNode, ByVal siblingName As String) As System.Xml.XmlNode

        Try

            For i As Integer = 0 To root.ChildNodes.Count - 1
                If root.ChildNodes(i).Name = siblingName Then
                    Return root.ChildNodes(i)
                End If
            Next

            Return Nothing

        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Gzips the UTF-8 bytes of the string into memory and wraps the compressed bytes as HTTP
    ''' content without setting any headers.
    ''' </summary>
    Public Function CompressToGzipContent(ByVal s As String) As Net.Http.HttpContent

        Dim originalStream = New IO.MemoryStream()

        Dim originalBytes = System.Text.Encoding.UTF8.GetBytes(s)

        Using reader = New IO.MemoryStream(originalBytes)

            ' The GZipStream must be disposed before ToArray, because the gzip trailer is written
            ' on dispose; ToArray still works after the memory stream is closed.
            Using compressor = New IO.Compression.GZipStream(originalStream, IO.Compression.CompressionMode.Compress)
                reader.CopyTo(compressor)
            End Using

        End Using

        Dim compressedBytes = originalStream.ToArray()

        Return New Net.Http.ByteArrayContent(compressedBytes)

    End Function

    ''' <summary>
    ''' Round-trips the memo text through a file in the export folder so that DataSet.ReadXml can
    ''' infer tables from it. On any error it shows an alert and returns Nothing.
    ''' </summary>
    Public Function ConvertTextToDataSet(ByVal memo As MemoEdit, ByVal showErrors As Boolean, ByVal name As String) As DataSet

        Try
            ' The wait form is closed in Finally, so it goes away whether the read succeeds or
            ' throws.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            ExportFolder = AppHelper.GetOrCreateFolder()

            Dim filePath As String = AppHelper.CombinePathSegments(ExportFolder, "")

            ' The writer is flushed and closed before ReadXml opens the same file, otherwise the
            ' read could see an incomplete file.
            Dim writer As New IO.StreamWriter(filePath)
            writer.Write(memo.Text)
            writer.Flush()
            writer.Close()

            Dim ds As New DataSet()
            ds.ReadXml(filePath)

            Return ds

        Catch ex As Exception
            GridHelper.ShowTimedAlert("" + ex.Message.ToString(), 10000)
            Return Nothing
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Function

    ''' <summary>
    ''' An empty target simply becomes the source. Otherwise two values taken from source are
    ''' spliced into target at the positions where its markers are found.
    ''' </summary>
    Public Sub InjectTagValues(ByRef target As String, ByVal source As String)

        Try
            If target = String.Empty Then
                target = source
                Return
            End If

            Dim value1 As String = ExtractTagValue(source, "")
            Dim value2 As String = ExtractTagValue(source, "")

            Dim index As Integer = target.IndexOf("")

            ' Without the first marker the target is left unchanged and an alert is shown.
            If index = -1 Then
                GridHelper.ShowTimedAlert("", 10000)
                Return
            End If

            target = target.Substring(0, index - 1) & value1 & target.Substring(index, target.Length - index)

            index = target.IndexOf("")

            ' A missing second marker is silently ignored, keeping the first splice.
            If index = -1 Then
            Else
                target = target.Substring(0, index - 1) & value2 & target.Substring(index, target.Length - index)
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("" + ex.Message.ToString(), 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the text between the first opening and first closing marker for the tag, starting
    ''' tag.Length + 2 characters after the opening index. It returns an empty string when either
    ''' marker is missing.
    ''' </summary>
    Public Function ExtractTagValue(ByVal text As String, ByVal tag As String) As String

        Try
            Dim startIndex As Integer = text.IndexOf("" & tag & "")
            Dim endIndex As Integer = text.IndexOf("" & tag & "")

            If startIndex > -1 And endIndex > -1 Then
                Dim valueStart As Integer = startIndex + tag.Length + 2
                Return text.Substring(valueStart, endIndex - valueStart)
            End If

            Return String.Empty

        Catch ex As Exception
            GridHelper.ShowTimedAlert("" + ex.Message.ToString(), 10000)
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Cuts the tagged section out and returns the rest, resuming tag.Length + 3 characters past
    ''' the closing marker's index. When a marker is missing it returns an empty string rather than
    ''' the input.
    ''' </summary>
    Public Function RemoveTagSection(ByVal text As String, ByVal tag As String) As String

        Try
            Dim startIndex As Integer = text.IndexOf("" & tag & "")
            Dim endIndex As Integer = text.IndexOf("" & tag & "")

            If startIndex > -1 And endIndex > -1 Then
                Dim afterEnd As Integer = endIndex + tag.Length + 3
                Return text.Substring(0, startIndex) & text.Substring(afterEnd, text.Length - afterEnd)
            End If

            Return String.Empty

        Catch ex As Exception
            GridHelper.ShowTimedAlert("" + ex.Message.ToString(), 10000)
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Same round trip as ConvertTextToDataSet, with its own file name in the same export folder.
    ''' </summary>
    Public Function ConvertTextToAlternateDataSet(ByVal memo As MemoEdit, ByVal showErrors As Boolean, ByVal name As String) As DataSet

        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            ExportFolder = AppHelper.GetOrCreateFolder()

            Dim filePath As String = AppHelper.CombinePathSegments(ExportFolder, "")

            Dim writer As New IO.StreamWriter(filePath)
            writer.Write(memo.Text)
            writer.Flush()
            writer.Close()

            Dim ds As New DataSet()
            ds.ReadXml(filePath)

            Return ds

        Catch ex As Exception
            GridHelper.ShowTimedAlert("" + ex.Message.ToString(), 10000)
            Return Nothing
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Function

#End Region

#Region "RestSharp"

    ''' <summary>
    ''' Posts either the process id or the external system id as JSON and returns a ProcessResult
    ''' boxed as Object, which callers must cast. On a WebException the result is built locally
    ''' instead of from the response body.
    ''' </summary>
    Public Function SendPaymentRequest(ByVal processId As String, ByVal externalSystemId As String) As Object

        Dim request As HttpWebRequest
        Dim wy As Object = Nothing
        Dim identifiers As InvoiceModels.ProcessIdentifiers
        Dim requestBytes As Byte()
        Dim res As InvoiceModels.ProcessResult
        Dim requestStream As IO.Stream
        Dim responseText As String
        Dim response As HttpWebResponse
        Dim responseReader As IO.StreamReader

        Try
            ' Trailing separators are trimmed from the configured API address before the endpoint
            ' is appended; the 100000 ms timeout allows a 100 second wait.
            request = CType(WebRequest.Create(PaymentGateway2.TrimTrailingSeparator(InvoiceModels.Settings.Parochos_URL_Api) & ""), HttpWebRequest)
            request.Method = ""
            request.Timeout = 100000
            request.ContentType = ""
            request.Headers("") = "".Replace("", InvoiceModels.Settings.Parochos_TokenAccess)

            identifiers = New InvoiceModels.ProcessIdentifiers()
            ' A non-empty processId wins and externalSystemId is then not sent; processId must not
            ' be Nothing, since its Length is read.
            If processId.Length > 0 Then
                identifiers.processId = processId
            Else
                identifiers.externalSystemId = externalSystemId
            End If

            Dim json As String = Newtonsoft.Json.JsonConvert.SerializeObject(identifiers, PaymentGateway2.JsonSettings)
            requestBytes = System.Text.Encoding.UTF8.GetBytes(json)
            ' ContentLength must be set before GetRequestStream, and it counts bytes, not
            ' characters.
            request.ContentLength = requestBytes.Length

            requestStream = request.GetRequestStream()
            requestStream.Write(requestBytes, 0, requestBytes.Length)
            requestStream.Close()

            responseText = String.Empty
            response = CType(request.GetResponse(), HttpWebResponse)
            responseReader = New IO.StreamReader(response.GetResponseStream())

            Using responseReader
                responseText = responseReader.ReadToEnd()
                wy = Newtonsoft.Json.JsonConvert.DeserializeObject(Of InvoiceModels.ProcessResult)(responseText, PaymentGateway2.JsonSettings)
                ' The HTTP status is copied onto the parsed result, because it is not part of the
                ' JSON body.
                CType(wy, InvoiceModels.ProcessResult).statusCode = response.StatusCode
            End Using

        Catch ex As WebException
            ' HTTP error statuses arrive here; the response is Nothing when no reply came back, as
            ' with a timeout, and then statusCode stays unset.
            Dim errorResponse As HttpWebResponse = CType(ex.Response, HttpWebResponse)

            res = New InvoiceModels.ProcessResult()
            ' Sets a property of the result to 2 by name through late binding, so that error
            ' results carry that value.
            CallByName(res, "", CallType.Let, 2)
            If errorResponse IsNot Nothing Then
                res.statusCode = errorResponse.StatusCode
            End If
            ' Other exception types are not caught here and propagate to the caller.
            res.message = "" & ex.Message
            wy = res

        End Try

        Return wy

    End Function

#End Region

End Module
