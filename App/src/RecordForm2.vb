' Loads one record's dispatch details by the key given to the constructor, lets the user edit the
' vehicle number, transport type, carrier VAT number and the number shown as the tab caption, then
' stores or transmits them. Load reads the row through the SqlClient or OleDb layer, closes the
' form when the access check fails, binds the transport-type list and unpacks the JSON in JsonMemo
' into the editors. GetVariables packs the editors back into that JSON, and ExportItem writes it
' to the database. BuildAndSendXmlAsync turns the editors into XML, optionally saves it, posts it
' over HTTP and parses the reply. The other toolbar buttons delegate to DataImporter.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text
Imports System.Xml
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json

Public NotInheritable Class RecordForm2

    ''' <summary>
    ''' Status column from the loaded row. DeleteItem only goes ahead when it equals 1.
    ''' </summary>
    Private _recordStatus As Integer
    ''' <summary>
    ''' Set only when BuildAndSendXmlAsync is asked for an XML file (includeXml or AD_ExportXML).
    ''' </summary>
    Private _exportFolder As String
    Private _auxText As String
    ''' <summary>
    ''' Outcome text of the last build or send. It is cleared at the start of each
    ''' BuildAndSendXmlAsync run and set on empty XML, on a success that carries a result message,
    ''' or on an exception.
    ''' </summary>
    Private _statusMessage As String = String.Empty
    ''' <summary>
    ''' Record key kept as text. It goes into the load query and the update statement, and is turned
    ''' back into an Integer with CInt for the DataImporter calls.
    ''' </summary>
    Private _client_FK_ID As String
    ''' <summary>
    ''' This and _isAllowed are both read from the row, and together they decide in Load whether the
    ''' form may stay open.
    ''' </summary>
    Private _recordState As String
    Private _isAllowed As Boolean = False
    Private _mSql As String
    ''' <summary>
    ''' Last XML document built. It is shown in the exchange memo, written to the export file and
    ''' sent as the HTTP body.
    ''' </summary>
    Private _xmlText As String

    ''' <summary>
    ''' The default of 0 gives the key "0". Controls must exist through InitializeComponent before
    ''' any handler runs.
    ''' </summary>
    Public Sub New(Optional ByVal ser As Integer = 0)

        InitializeComponent()
        Me._client_FK_ID = CStr(ser)

    End Sub

    Private Sub Export_Foreign_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The query is filled from one template with eight qualified names and the record key
            ' as the last argument.
            _mSql = String.Format(CallerVerifier.GetString2(-1144700550),
                                  DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144699915), CallerVerifier.GetString2(-1144100244)),
                                  DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144699945), CallerVerifier.GetString2(-1144101506)),
                                  DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144061897), CallerVerifier.GetString2(-1144100244)),
                                  DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144700024), CallerVerifier.GetString2(-1144100244)),
                                  DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144700012), CallerVerifier.GetString2(-1144100244)),
                                  DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144700042), CallerVerifier.GetString2(-1144100244)),
                                  DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144700076), CallerVerifier.GetString2(-1144100244)),
                                  DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144700157), CallerVerifier.GetString2(-1144100244)),
                                  _client_FK_ID.ToString)
            ' DataAccess.IsDirty chooses the provider: True reads through SqlClient, False through
            ' OleDb. Both branches read the same seven columns into the same targets, so a change
            ' to one branch must be made to the other.
            If DataAccess.IsDirty Then
                Dim _myDataReader As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, _mSql, True)
                Try
                    ' Only the first row is used. With no rows the editors keep their designer
                    ' values and the two access fields keep their defaults. A DBNull in any column
                    ' makes CStr, CInt or CBool throw, which lands in the outer Catch.
                    If _myDataReader.HasRows Then
                        _myDataReader.Read()
                        Me.JsonMemo.Text = CStr(_myDataReader(CallerVerifier.GetString2(-1144699675)))
                        Me.VehicleIdEdit.Text = CStr(_myDataReader(CallerVerifier.GetString2(-1144110634)))
                        Me.UrlEdit.Text = CStr(_myDataReader(CallerVerifier.GetString2(-1144699664)))
                        _recordStatus = CInt(_myDataReader(CallerVerifier.GetString2(-1144699709)))
                        Me.VehicleNumberEdit.Text = CStr(_myDataReader(CallerVerifier.GetString2(-1144116116)))
                        _recordState = CStr(_myDataReader(CallerVerifier.GetString2(-1144699691)))
                        _isAllowed = CBool(_myDataReader(CallerVerifier.GetString2(-1144109250)))
                    End If
                Finally
                    ' Runs even when a conversion above throws, so the reader is always closed
                    ' before the Catch reports the error.
                    _myDataReader.Close()
                    _myDataReader = Nothing
                End Try
            Else
                Dim _myDataAdapter As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, _mSql, True)
                Try
                    If _myDataAdapter.HasRows Then
                        _myDataAdapter.Read()
                        Me.JsonMemo.Text = CStr(_myDataAdapter(CallerVerifier.GetString2(-1144699675)))
                        Me.VehicleIdEdit.Text = CStr(_myDataAdapter(CallerVerifier.GetString2(-1144110634)))
                        Me.UrlEdit.Text = CStr(_myDataAdapter(CallerVerifier.GetString2(-1144699664)))
                        _recordStatus = CInt(_myDataAdapter(CallerVerifier.GetString2(-1144699709)))
                        Me.VehicleNumberEdit.Text = CStr(_myDataAdapter(CallerVerifier.GetString2(-1144116116)))
                        _recordState = CStr(_myDataAdapter(CallerVerifier.GetString2(-1144699691)))
                        _isAllowed = CBool(_myDataAdapter(CallerVerifier.GetString2(-1144109250)))
                    End If
                Finally
                    _myDataAdapter.Close()
                    _myDataAdapter = Nothing
                End Try
            End If

            ' Or evaluates both operands. The form closes unless the allowed flag is set or the
            ' state equals the expected value.
            If Not (_isAllowed Or _recordState = CallerVerifier.GetString2(-1144110219)) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144699738), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Fills InvoiceModels.Status for the posting group. BuildAndSendXmlAsync later reads
            ' AD_ExportXML and URL_transfer from it.
            InvoiceModels.LoadStatus(FormLauncher.PostingGroup)
            ' The list must be bound before LoadVariables assigns EditValue, so the stored
            ' transport type can be matched against the items.
            LoadTransportTypes()
            LoadVariables()

        Catch ex As Exception
            ' Any load failure shows a 10-second alert and leaves the form as far as it was
            ' filled.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)

        End Try


    End Sub

    Private Sub LoadTransportTypes()
        Try
            ' The formatted source text is kept in the lookup's Tag and passed as the binding
            ' source.
            Me.TransportTypeLookup.Tag = String.Format(CallerVerifier.GetString2(-1144699819), DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144329556), String.Empty, False))
            GridHelper.BindLookUpFromFile(Me.TransportTypeLookup, CStr(Me.TransportTypeLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144256874), String.Empty, False, 12)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144460322) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub LoadVariables()
        Try
            ' Restores the editors from the JSON read into JsonMemo. A vehicle number found there
            ' replaces the value read from the column.
            Dim variables As PaymentGateway2.DispatchInfo = JsonConvert.DeserializeObject(Of PaymentGateway2.DispatchInfo)(Me.JsonMemo.Text, PaymentGateway2.JsonSettings)
            ' If the text deserializes to Nothing, the editors keep the values the row gave them.
            If variables Is Nothing Then Exit Sub

            Me.VehicleNumberEdit.Text = variables.vehicleNumber
            Me.TransportTypeLookup.EditValue = variables.transportType
            Me.CarrierVatEdit.Text = variables.carrierVatNumber
            ' The tab caption stores pNumber. GetVariables and BuildAndSendXmlAsync read it back
            ' from MainTabPage.Text.
            Me.MainTabPage.Text = variables.pNumber
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025412) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Does the reverse of LoadVariables. It rebuilds a DispatchInfo from the editors and writes it
    ''' to JsonMemo with the write settings.
    ''' </summary>
    Private Sub GetVariables()
        Try
            Dim variables As New PaymentGateway2.DispatchInfo()
            variables.vehicleNumber = Me.VehicleNumberEdit.Text
            ' transportType is set only when the lookup holds a valid value. Otherwise it keeps
            ' the DispatchInfo default.
            If GridHelper.ValidateLookUpEdit(Me.TransportTypeLookup, String.Empty, False, False) Then variables.transportType = CInt(Me.TransportTypeLookup.EditValue)
            variables.carrierVatNumber = Me.CarrierVatEdit.Text
            variables.pNumber = Me.MainTabPage.Text

            Me.JsonMemo.Text = JsonConvert.SerializeObject(variables, PaymentGateway2.JsonWriteSettings)

        Catch ex As Exception
            ' On failure JsonMemo keeps its previous text, and ExportItem still stores that text.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025463) & ex.Message.ToString, 10000)

        End Try
    End Sub

    ''' <summary>
    ''' Also called from BuildAndSendXmlAsync after a successful send, with Nothing arguments, which
    ''' this handler does not use.
    ''' </summary>
    Private Sub ExportItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ExportItem.ItemClick
        Try
            GetVariables()
            ' The statement is built as prefix, then JSON with its line breaks replaced and single
            ' quotes doubled, then a middle part, then the key. For example, O'Neil becomes
            ' O''Neil, so the quote stays inside the literal. The text is stored in the shared
            ' DataAccess.ControlTypeName before being run.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144699145) & AppHelper.ReplaceLineBreaks(Me.JsonMemo.Text).Replace("'", "''") & CallerVerifier.GetString2(-1144064406) & _client_FK_ID.ToString
            ' Runs the statement through the OleDb layer with a timeout argument of 30.
            DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, True, True)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144699232) & ex.Message.ToString, 10000)

        End Try

    End Sub

    Private Sub VehicleLookupButton_Click(sender As Object, e As EventArgs) Handles VehicleLookupButton.Click
        ' Opens a picker child form of 450 by 600 that writes its choice into VehicleNumberEdit.
        ' It uses the same source arguments as the Enter handler below.
        DataAccess2.OpenComboChildForm(Me, CallerVerifier.GetString2(-1144699203), CallerVerifier.GetString2(-1144475789), CallerVerifier.GetString2(-1144699272), CallerVerifier.GetString2(-1144475816), CallerVerifier.GetString2(-1144101506), Me.VehicleNumberEdit, 450, 600, 53)
    End Sub

    Private Sub VehicleNumberEdit_Enter(sender As Object, e As EventArgs) Handles VehicleNumberEdit.Enter
        ' Refills the combo items each time the editor gets focus, so the list reflects the
        ' current data.
        GridHelper.FillComboBoxFromCode(Me.VehicleNumberEdit, CallerVerifier.GetString2(-1144475789), CallerVerifier.GetString2(-1144699272), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144101506))
    End Sub

    Private Async Sub LoadItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles LoadItem.ItemClick
        Try
            ' The button stays disabled while the send is awaited, so a second click cannot start
            ' a parallel request. Finally enables it again.
            LoadItem.Enabled = False
            ' Sends with XML saving, messages and the remote post all turned on. The result picks
            ' a 5-second alert for True or a 10-second alert for False.
            Dim result As Boolean = Await BuildAndSendXmlAsync(CInt(_client_FK_ID), True, True, Me.ExchangeMemo, Me.ResultMemo, True)
            If result Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144054382), 5000)
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061013), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) & ex.Message.ToString, 10000)
        Finally
            LoadItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Validates the editors, builds XML, then optionally posts it. It returns False on a failed
    ''' check, empty XML or an exception. It returns SetStatusMessage's value for configuration,
    ''' transport or reply failures. It returns True when sendRemote is False or when a successful
    ''' reply carries a result message.
    ''' </summary>
    Public Async Function BuildAndSendXmlAsync(ByVal recordIdValue As Integer, ByVal includeXml As Boolean, ByVal showMessages As Boolean, ByVal xmlMemo As MemoEdit, ByVal responseMemo As MemoEdit, ByVal sendRemote As Boolean) As Task(Of Boolean)
        Try
            ' Every check up to the carrier VAT number returns before anything is built or saved.
            If Not DataImporter.ConfirmAccess() Then Return False
            If Not CBool(AppHelper.CheckTextRequired(Me.UrlEdit, CallerVerifier.GetString2(-1144049340))) Then Return False
            If Me.VehicleNumberEdit.Text.Length = 0 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144686175), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.VehicleNumberEdit.ShowPopup()
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(Me.TransportTypeLookup, String.Empty, False, False) Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144685980), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not CBool(AppHelper.CheckTextRequired(Me.CarrierVatEdit, "Κατάσταση που πρέπει να λάβει:")) Then Return False

            _statusMessage = String.Empty
            ' Must run before XmlEncoding, ApiKey and ApiSecret are read below.
            DataImporter.LoadConfiguration()
            If includeXml Or InvoiceModels.Status.AD_ExportXML Then _exportFolder = AppHelper.GetOrCreateFolder()

            Dim xmlStream As New MemoryStream()
            ' The writer uses DataImporter's encoding. Formatting and Indentation are set after
            ' WriteStartDocument and still apply to every element written next.
            Dim xmlWriter As New XmlTextWriter(xmlStream, DataImporter.XmlEncoding)
            xmlWriter.WriteStartDocument()
            xmlWriter.Formatting = System.Xml.Formatting.Indented
            xmlWriter.Indentation = 2

            ' Structure: the root holds the URL and one nested element. The nested element holds
            ' the vehicle number, transport type, carrier VAT and, only when the tab caption is
            ' not blank, pNumber. The two WriteEndElement calls close the nested element and then
            ' the root.
            xmlWriter.WriteStartElement(CallerVerifier.GetString2(-1144685606))
            AppHelper.WriteOptionalXmlElement(xmlWriter, CallerVerifier.GetString2(-1144096320), Me.UrlEdit.Text, String.Empty, String.Empty, False)

            xmlWriter.WriteStartElement(CallerVerifier.GetString2(-1144685654))
            AppHelper.WriteOptionalXmlElement(xmlWriter, CallerVerifier.GetString2(-1144116116), Me.VehicleNumberEdit.Text, String.Empty, String.Empty, False)
            AppHelper.WriteIntXmlElement(xmlWriter, CallerVerifier.GetString2(-1144048999), Me.TransportTypeLookup.EditValue, String.Empty, String.Empty)
            AppHelper.WriteOptionalXmlElement(xmlWriter, CallerVerifier.GetString2(-1144049036), Me.CarrierVatEdit.Text, String.Empty, String.Empty, False)
            If Not String.IsNullOrWhiteSpace(Me.MainTabPage.Text) Then AppHelper.WriteOptionalXmlElement(xmlWriter, CallerVerifier.GetString2(-1144685636), Me.MainTabPage.Text, String.Empty, String.Empty, False)

            xmlWriter.WriteEndElement()
            xmlWriter.WriteEndElement()
            xmlWriter.WriteEndDocument()

            ' Flush pushes buffered output into the stream before it is rewound and read. Without
            ' it the text could come back incomplete.
            xmlWriter.Flush()

            xmlStream.Seek(0, SeekOrigin.Begin)
            ' detectEncodingFromByteOrderMarks is True, so a byte order mark written by
            ' XmlEncoding overrides the UTF8 default when decoding.
            Dim sr As New StreamReader(xmlStream, Encoding.UTF8, True)
            _xmlText = sr.ReadToEnd()

            ' The reader is closed first, then the writer. Both wrap the same MemoryStream.
            sr.Close()
            xmlWriter.Close()

            If _xmlText.Length = 0 Then
                _statusMessage = CallerVerifier.GetString2(-1144096370)
                If showMessages Then GridHelper.ShowTimedAlert(_statusMessage, 10000)
                Return False
            End If
            If xmlMemo IsNot Nothing Then xmlMemo.Text = _xmlText
            If includeXml Or InvoiceModels.Status.AD_ExportXML Then
                ' The file name comes from a format with recordIdValue, not with _client_FK_ID.
                ' The text is written only when the combined path is not empty.
                Dim exportFilePath As String = AppHelper.CombinePathSegments(AppHelper.GetOrCreateFolder(), String.Format(CallerVerifier.GetString2(-1144685682), recordIdValue))
                If exportFilePath.Length > 0 Then AppHelper.WriteTextFileWithEncodingName(exportFilePath, _xmlText, CallerVerifier.GetString2(-1144098366))
            End If

            ' With sendRemote False the call ends here with True, after the XML has been shown and
            ' optionally saved.
            If Not sendRemote Then Return True

            ' Missing key, missing secret or a missing transfer URL each return through
            ' SetStatusMessage without any request being made.
            If String.IsNullOrWhiteSpace(DataImporter.ApiKey) Then
                Return DataImporter.SetStatusMessage(CallerVerifier.GetString2(-1144098955), True)
            End If
            If String.IsNullOrWhiteSpace(DataImporter.ApiSecret) Then
                Return DataImporter.SetStatusMessage(CallerVerifier.GetString2(-1144098582), True)
            End If
            If InvoiceModels.Status Is Nothing OrElse AppHelper.IsNullOrEmptyValue(InvoiceModels.Status.URL_transfer) Then
                Return DataImporter.SetStatusMessage(CallerVerifier.GetString2(-1144097788), True)
            End If
            ' Cleared so the memo shows only this exchange. The reply or error text is appended
            ' later.
            If responseMemo IsNot Nothing Then responseMemo.Text = String.Empty

            Dim URL As String = InvoiceModels.Status.URL_transfer & CallerVerifier.GetString2(-1144685726)

            Dim rmessage As String = String.Empty
            Dim statusCode As HttpStatusCode

            Try
                ' A new client is created for each call and carries the key and secret as default
                ' headers. Using disposes both the client and the content even when the post
                ' throws.
                Using vwebClient As New HttpClient
                    vwebClient.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102673), DataImporter.ApiKey)
                    vwebClient.DefaultRequestHeaders.Add(CallerVerifier.GetString2(-1144102660), DataImporter.ApiSecret)

                    Using sc As New StringContent(_xmlText, Encoding.UTF8, CallerVerifier.GetString2(-1144102783))
                        Dim response As HttpResponseMessage = Await vwebClient.PostAsync(URL, sc)
                        statusCode = response.StatusCode
                        rmessage = Await response.Content.ReadAsStringAsync()
                    End Using
                End Using
            Catch ex As Exception
                If responseMemo IsNot Nothing Then responseMemo.Text = ex.Message
                Return DataImporter.SetStatusMessage(CallerVerifier.GetString2(-1144097529), True)
            End Try

            If responseMemo IsNot Nothing Then responseMemo.Text &= rmessage

            ' statusCode is always assigned when this line is reached, because the Catch above
            ' returns. Any status other than 200 saves the reply under the failure file name and
            ' reports the key.
            If statusCode <> HttpStatusCode.OK Then
                DataImporter.SaveResponseToFile(rmessage, String.Format(CallerVerifier.GetString2(-1144685749), _client_FK_ID), includeXml Or InvoiceModels.Status.AD_ExportXML)
                Return DataImporter.SetStatusMessage(String.Format(CallerVerifier.GetString2(-1144097097), _client_FK_ID), True)
            End If

            ' A body that is not well-formed XML makes Parse throw, and the outer Catch then
            ' returns False.
            Dim xDoc As XDocument = XDocument.Parse(rmessage)
            Dim firstElement As XElement = xDoc.Descendants(CallerVerifier.GetString2(-1144096042)).FirstOrDefault()

            ' The null-conditional operators turn a missing element into Nothing instead of
            ' throwing.
            Dim description As String = firstElement?.Element(CallerVerifier.GetString2(-1144096089))?.Value
            Dim resultMessage As String = firstElement?.Element(CallerVerifier.GetString2(-1144685787))?.Value
            ' A description that differs from the expected value is treated as rejected. The reply
            ' is saved under the failure name and the result message is reported with the key.
            If description <> CallerVerifier.GetString2(-1144096100) Then
                DataImporter.SaveResponseToFile(rmessage, String.Format(CallerVerifier.GetString2(-1144685749), _client_FK_ID), includeXml Or InvoiceModels.Status.AD_ExportXML)
                Return DataImporter.SetStatusMessage(String.Format(CallerVerifier.GetString2(-1144685814), _client_FK_ID, resultMessage), True)
            End If

            DataImporter.SaveResponseToFile(rmessage, String.Format(CallerVerifier.GetString2(-1144685429), _client_FK_ID), includeXml Or InvoiceModels.Status.AD_ExportXML)
            ' Len of Nothing is 0, so a missing result message skips this block. Only a non-empty
            ' message shows the warning, stores the JSON through ExportItem and returns True.
            If Len(resultMessage) > 0 Then
                _statusMessage = String.Format(CallerVerifier.GetString2(-1144685445), _client_FK_ID, resultMessage)
                GridHelper.ShowWarningNotice(_statusMessage)
                ExportItem_ItemClick(Nothing, Nothing)
                Return True
            End If

            ' An accepted reply without a result message still ends through SetStatusMessage.
            Return DataImporter.SetStatusMessage(String.Format(CallerVerifier.GetString2(-1144685566), _client_FK_ID, resultMessage), True)
        Catch ex As Exception
            ' Unexpected errors are recorded in _statusMessage, shown for 10 seconds and appended
            ' to the response memo, and the call returns False.
            _statusMessage = ex.Message.ToString
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144096780) & ex.Message.ToString, 10000)
            If responseMemo IsNot Nothing Then responseMemo.Text &= ex.Message.ToString
            Return False
        Finally
            ' Runs on every exit, including the early Returns during validation.
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    Private Async Sub CheckItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles CheckItem.ItemClick
        Try
            CheckItem.Enabled = False
            ' A blank URL stops the check before DataImporter is called, and Finally enables the
            ' button again.
            If String.IsNullOrEmpty(Me.UrlEdit.Text) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144054411), 10000)
                Exit Sub
            End If
            ' CInt throws on a key that is not numeric. The outer Catch then reports the error.
            Dim isValid As Boolean = Await DataImporter.SubmitFormAsync(CInt(_client_FK_ID), Me.UrlEdit.Text, True, True, Me.ExchangeMemo, Me.ResultMemo, True)
            If isValid Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144054382), 5000)
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061013), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) & ex.Message.ToString, 10000)
        Finally
            CheckItem.Enabled = True
        End Try
    End Sub

    Private Async Sub SubmitItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles SubmitItem.ItemClick
        Try
            SubmitItem.Enabled = False
            ' Passes the URL and VehicleIdEdit to SaveRecordAsync. Unlike Check and Register,
            ' there is no blank-URL test here.
            Dim result As Boolean = Await DataImporter.SaveRecordAsync(CInt(_client_FK_ID), Me.UrlEdit.Text, Me.VehicleIdEdit.Text, True, True, Me.ExchangeMemo, Me.ResultMemo, True)
            If result Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144054382), 5000)
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061013), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) & ex.Message.ToString, 10000)
        Finally
            SubmitItem.Enabled = True
        End Try
    End Sub

    Private Sub ExchangeMemoButton_Click(sender As Object, e As EventArgs) Handles ExchangeMemoButton.Click
        FormLauncher.ShowMemoEditor(Me.ExchangeMemo)
    End Sub

    Private Sub ResultMemoButton_Click(sender As Object, e As EventArgs) Handles ResultMemoButton.Click
        FormLauncher.ShowMemoEditor(Me.ResultMemo)
    End Sub

    Private Sub ExchangeSendButton_Click(sender As Object, e As EventArgs) Handles ExchangeSendButton.Click
        ' Hands both memo texts, the request and the reply, to the mail routine.
        MailSender.PromptAndSend(Me.ExchangeMemo.Text, Me.ResultMemo.Text)
    End Sub

    Private Sub CarrierVatLookupButton_Click(sender As Object, e As EventArgs) Handles CarrierVatLookupButton.Click
        ' The same picker as for the vehicle, but with different column arguments. It writes into
        ' CarrierVatEdit.
        DataAccess2.OpenComboChildForm(Me, CallerVerifier.GetString2(-1144699318), CallerVerifier.GetString2(-1144475789), CallerVerifier.GetString2(-1144699335), CallerVerifier.GetString2(-1144475816), CallerVerifier.GetString2(-1144101506), Me.CarrierVatEdit, 450, 600, 53)
    End Sub

    Private Sub CarrierVatEdit_Enter(sender As Object, e As EventArgs) Handles CarrierVatEdit.Enter
        GridHelper.FillComboBoxFromCode(Me.CarrierVatEdit, CallerVerifier.GetString2(-1144475789), CallerVerifier.GetString2(-1144699335), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144101506))
    End Sub

    Private Sub SearchUrlButton_Click(sender As Object, e As EventArgs) Handles SearchUrlButton.Click
        FileUtilities.OpenDocument(0, Me.UrlEdit.Text, False)
    End Sub

    Private Sub OpenLinkButton_Click(sender As Object, e As EventArgs) Handles OpenLinkButton.Click
        ' The URL text is passed directly to the shell.
        Process.Start(Me.UrlEdit.Text)
    End Sub

    Private Async Sub ListItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles ListItem.ItemClick
        Try
            ListItem.Enabled = False
            ' A Nothing result means the load failed. Any DataSet, even an empty one, is shown.
            Dim resultSet As DataSet = Await DataImporter.LoadDataSetAsync(Me.VehicleIdEdit.Text, String.Empty, Me.UrlEdit.Text, True, True, Me.ExchangeMemo, Me.ResultMemo, True, 0, False, True)
            If resultSet IsNot Nothing Then
                ' An owned form with that name is brought forward if one is open. Only otherwise
                ' is a new DetailForm4 created and owned, so repeated clicks reuse one window.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144060990)) Then
                    Dim resultForm As New DetailForm4(resultSet)
                    Me.AddOwnedForm(resultForm)
                    resultForm.Show()
                End If
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061013), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061054) & ex.Message.ToString, 10000)
        Finally
            ListItem.Enabled = True
        End Try
    End Sub

    Private Async Sub DeleteItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles DeleteItem.ItemClick
        Try
            DeleteItem.Enabled = False
            ' Only a record whose loaded status is 1 is sent to ProcessAsync. Any other status
            ' shows a 10-second alert instead.
            If _recordStatus = 1 Then
                Dim result As Boolean = Await DataImporter.ProcessAsync(Me.VehicleIdEdit.Text, True, True)
                If result Then
                    ' After success, the main grid form, when registered, restores its filter
                    ' state so the list reflects the change.
                    If ServiceRegistry.GetMainGridForm() IsNot Nothing Then ServiceRegistry.GetMainGridForm().RestoreFilterState(Nothing, Nothing)
                End If
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144685139), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex.Message.ToString, 10000)
        Finally
            DeleteItem.Enabled = True
        End Try
    End Sub

    Private Async Sub RegisterItem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RegisterItem.ItemClick
        Try
            RegisterItem.Enabled = False
            ' Same blank-URL guard as CheckItem. The key and URL then go to ValidateAsync, and the
            ' outcome is shown with the same success and failure alerts.
            If String.IsNullOrEmpty(Me.UrlEdit.Text) Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144054411), 10000)
                Exit Sub
            End If
            Dim success As Boolean = Await DataImporter.ValidateAsync(CInt(_client_FK_ID), Me.UrlEdit.Text, True, True, Me.ExchangeMemo, Me.ResultMemo, True)
            If success Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144054382), 5000)
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144061013), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144028824) & ex.Message.ToString, 10000)
        Finally
            RegisterItem.Enabled = True
        End Try
    End Sub
End Class
