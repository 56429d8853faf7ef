' Loads one order into a DevExpress data-entry form, validates the entered fields, and sends a
' shipping request as JSON to a configured HTTP endpoint. PaymentGateway2.LoadConfig fills
' PaymentGateway2.CachedConfig, which the load, endpoint-link and submit paths all read
' afterwards. If a stored value already exists for _orderNumber, the form jumps straight to a
' result tab. Otherwise it fills the carrier lookup, builds the one-row result grid and copies the
' order row into the text editors. The submit path reads the editors, sends the request with PUT,
' writes the raw reply to MemoEdit2 and keeps the parsed reply in PaymentGateway2.LastResponse.
Imports System.Net.Http
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports Newtonsoft.Json

Partial Public NotInheritable Class DataEntryForm8
    Inherits XtraForm

    ''' <summary>
    ''' Runs once when the form loads. Config is loaded first because the carrier list, TextEdit2
    ''' and later requests all read PaymentGateway2 state. Any exception outside the inner Try stops
    ''' the remaining steps and shows a 10-second alert with the exception message.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            PaymentGateway2.LoadConfig()
            Try
                ' Looks up a single stored value for this order by appending _orderNumber to the
                ' query text. A non-empty result sends the form to XtraTabPage3, and Exit Sub
                ' leaves the whole Load handler, so the grid build and field population below are
                ' skipped.
                Me.TextEdit16.Text = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1144183706) & _orderNumber)
                If Me.TextEdit16.Text.Length > 0 Then
                    Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage3
                    Exit Sub
                Else
                    ' Both lists are filled in the same loop, so index i of listsID and listsCODE
                    ' always comes from the same carrier. CreateTwoColumnTable depends on that
                    ' pairing to build rows of uuid and slug.
                    Dim listsID As New List(Of String)
                    Dim listsCODE As New List(Of String)
                    For Each it As PaymentGateway2.CarrierInfo In PaymentGateway2.CarrierList
                        listsID.Add(it.uuid)
                        listsCODE.Add(it.slug)
                    Next
                    Dim dtNOTI As DataTable = DataAccess.CreateTwoColumnTable(listsID, listsCODE, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144183775))
                    ' Binds the carrier table to LookUpEdit1 using the same two column names given
                    ' when the table was created. ValidateInput later requires a valid selection
                    ' here.
                    GridHelper.BindLookUpTable(Me.LookUpEdit1, dtNOTI, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144183775), String.Empty, False, 12)
                End If
            Catch ex As Exception
                ' Failures in the lookup or in the carrier binding are reported but swallowed, so
                ' loading continues with the grid and order fields.
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144183757) + ex.Message.ToString, 10000)
            End Try

            ' TextEdit2 gets the configured ASP_UUID and the date editor defaults to the current
            ' time. These run before the order query, so they are set even if the order lookup
            ' exits early.
            BuildResultGrid()
            Me.TextEdit2.Text = PaymentGateway2.CachedConfig.ASP_UUID
            Me.DateEdit1.DateTime = Now
            ' Assembles the order query from fixed fragments, DataAccess.DefaultBackgroundPath and
            ' names built by BuildQualifiedPath. _orderNumber is appended just before the closing
            ' fragment, and the full text is kept in the _orderQuery field.
            _orderQuery = CallerVerifier.GetString2(-1144183802) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144042636) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144042273), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144183365) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144042367), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1144183409) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144042135), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144042163) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144042197), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144183131) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144040604), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144182964) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144040350), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144182678) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144040051), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144182358) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144040111), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144182398) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144039711), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144182429) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144039833), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144182454) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144039913), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1144182514) & _orderNumber & CallerVerifier.GetString2(-1144038213)
            Dim dtSOURCE As DataTable = DataAccess2.FillDataTable(_orderQuery, CallerVerifier.GetString2(-1144099859))
            ' A Nothing result from FillDataTable counts as a failed query: an alert is shown and
            ' the editors stay empty. An empty table that is not Nothing makes Rows(0) throw
            ' instead, and the outer handler reports it.
            If dtSOURCE Is Nothing Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144181744), 10000)
                Exit Sub
            End If
            Dim dr As DataRow = dtSOURCE.Rows(0)
            ' Null columns are replaced with defaults first, so the Object-to-String assignments
            ' below never receive DBNull, which cannot convert to String.
            DataAccess.FillNullColumnsWithDefaults(dr, False)

            Me.TextEdit4.Text = dr(CallerVerifier.GetString2(-1144106731))
            ' The same column feeds both TextEdit1 and TextEdit15.
            Me.TextEdit1.Text = dr(CallerVerifier.GetString2(-1144102463))
            Me.TextEdit15.Text = dr(CallerVerifier.GetString2(-1144102463))
            Me.TextEdit14.Text = dr(CallerVerifier.GetString2(-1144181363))
            Me.TextEdit13.Text = dr(CallerVerifier.GetString2(-1144181346))
            Me.TextEdit12.Text = dr(CallerVerifier.GetString2(-1144181396))
            Me.TextEdit11.Text = dr(CallerVerifier.GetString2(-1144117404))
            Me.TextEdit3.Text = dr(CallerVerifier.GetString2(-1144118496))
            Me.TextEdit5.Text = dr(CallerVerifier.GetString2(-1144117398))
            Me.TextEdit9.Text = dr(CallerVerifier.GetString2(-1144181384))
            Me.TextEdit7.Text = dr(CallerVerifier.GetString2(-1144117347))
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Creates a four-column integer table, binds it to GridControl1 and seeds one row. DataSource
    ''' must be set before the Columns lookups because GridView1 takes its columns from the bound
    ''' table. Earlier lookups would return Nothing and throw.
    ''' </summary>
    Private Sub BuildResultGrid()
        Try
            Dim treeList As New DataTable(CallerVerifier.GetString2(-1144181430))

            DataAccess.AddIntColumn(treeList, CallerVerifier.GetString2(-1144172130), -1, False, 0, False)
            DataAccess.AddIntColumn(treeList, CallerVerifier.GetString2(-1144172189), -1, False, 0, False)
            DataAccess.AddIntColumn(treeList, CallerVerifier.GetString2(-1144172173), -1, False, 0, False)
            DataAccess.AddIntColumn(treeList, CallerVerifier.GetString2(-1144172221), -1, False, 0, False)

            Me.GridControl1.DataSource = treeList
            With Me.GridView1
                .Columns(CallerVerifier.GetString2(-1144172130)).Width = 90
                .Columns(CallerVerifier.GetString2(-1144172189)).Width = 90
                .Columns(CallerVerifier.GetString2(-1144172173)).Width = 90
                .Columns(CallerVerifier.GetString2(-1144172221)).Width = 90

                .Columns(CallerVerifier.GetString2(-1144172130)).Caption = CallerVerifier.GetString2(-1144181413)
                .Columns(CallerVerifier.GetString2(-1144172189)).Caption = CallerVerifier.GetString2(-1144181454)
                .Columns(CallerVerifier.GetString2(-1144172173)).Caption = CallerVerifier.GetString2(-1144181015)
                .Columns(CallerVerifier.GetString2(-1144172221)).Caption = CallerVerifier.GetString2(-1144181054)
            End With
            ' One precision text editor, created with arguments 0, 0, is registered with the grid
            ' and shared by all four columns. Changing its settings therefore affects every
            ' column.
            _gridTextEdit = GridHelper.CreatePrecisionTextEdit(0, 0)
            Me.GridControl1.RepositoryItems.Add(_gridTextEdit)
            Me.GridView1.Columns(CallerVerifier.GetString2(-1144172130)).ColumnEdit = _gridTextEdit
            Me.GridView1.Columns(CallerVerifier.GetString2(-1144172189)).ColumnEdit = _gridTextEdit
            Me.GridView1.Columns(CallerVerifier.GetString2(-1144172173)).ColumnEdit = _gridTextEdit
            Me.GridView1.Columns(CallerVerifier.GetString2(-1144172221)).ColumnEdit = _gridTextEdit

            ' Adds the single starting row and fills it through the focused row handle, which
            ' AddNewRow places on the new row. The first column gets 1000 and the other three get
            ' 0. UpdateCurrentRow then commits the row to the DataTable.
            Me.GridView1.AddNewRow()
            Me.GridView1.SetRowCellValue(Me.GridView1.FocusedRowHandle,
                                         Me.GridView1.Columns(CallerVerifier.GetString2(-1144172130)), 1000)
            Me.GridView1.SetRowCellValue(Me.GridView1.FocusedRowHandle,
                                         Me.GridView1.Columns(CallerVerifier.GetString2(-1144172189)), 0)
            Me.GridView1.SetRowCellValue(Me.GridView1.FocusedRowHandle,
                                         Me.GridView1.Columns(CallerVerifier.GetString2(-1144172173)), 0)
            Me.GridView1.SetRowCellValue(Me.GridView1.FocusedRowHandle,
                                         Me.GridView1.Columns(CallerVerifier.GetString2(-1144172221)), 0)
            Me.GridView1.UpdateCurrentRow()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144010000) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the inputs in a fixed order and returns False at the first failure, after that check
    ''' has shown its own message. An exception anywhere also returns False, but with no message.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            If IsDate(Me.DateEdit1.EditValue) = False Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144251103), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                Return False
            End If
            ' The result of CheckTextRequired goes through CBool, so it must convert to Boolean.
            ' False stops validation at that field.
            If CBool(AppHelper.CheckTextRequired(Me.TextEdit2, CallerVerifier.GetString2(-1144169822))) = False Then Return False
            If GridHelper.ValidateLookUpEdit(Me.LookUpEdit1, String.Empty, False, False) = False Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144181083), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                Return False
            End If

            If CBool(AppHelper.CheckTextRequired(Me.TextEdit1, CallerVerifier.GetString2(-1144181182))) = False Then Return False
            If CBool(AppHelper.CheckTextRequired(Me.TextEdit13, CallerVerifier.GetString2(-1144184595))) = False Then Return False
            If CBool(AppHelper.CheckTextRequired(Me.TextEdit12, CallerVerifier.GetString2(-1144181396))) = False Then Return False
            If CBool(AppHelper.CheckTextRequired(Me.TextEdit11, CallerVerifier.GetString2(-1144118336))) = False Then Return False
            If CBool(AppHelper.CheckTextRequired(Me.TextEdit5, CallerVerifier.GetString2(-1144168463))) = False Then Return False
            If CBool(AppHelper.CheckTextRequired(Me.TextEdit9, CallerVerifier.GetString2(-1144234784))) = False Then Return False
            If CBool(AppHelper.CheckTextRequired(Me.TextEdit8, CallerVerifier.GetString2(-1144168627))) = False Then Return False

            ' CloseEditor pushes any value still in an open cell editor into the row before
            ' UpdateCurrentRow commits it. The empty-grid check runs only when UpdateCurrentRow
            ' returns True. If it returns False, validation still ends with True.
            Me.GridView1.CloseEditor()
            If Me.GridView1.UpdateCurrentRow() Then
                If Me.GridView1.DataRowCount = 0 Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1144181211), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub OnSaveClick(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Shows an error and sends nothing when MainMenuHelper.SentinelValue equals 784512 and the
        ' first of FormLauncher.CodeChars matches the looked-up text. In every other case
        ' SendShipmentRequest runs. VB And evaluates both operands, so CodeChars(0) is read even
        ' when the first test is false.
        If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144099316) Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144013994)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            SendShipmentRequest()
        End If
    End Sub

    Private Sub OnOpenEndpointClick(sender As Object, e As EventArgs)
        Try
            Dim uri As String = String.Empty
            ' Finds the marker text in the configured endpoint and keeps everything up to three
            ' characters past its start. For example, a marker at index 5 keeps the first 8
            ' characters. With no match, uri stays empty and the link is just the fixed suffix
            ' plus TextEdit16. Any failure, including one from Process.Start, is silently ignored.
            Dim idx As Integer = PaymentGateway2.CachedConfig.ASP_EndPoint.IndexOf(CallerVerifier.GetString2(-1144180832))
            If (idx > -1) Then uri = PaymentGateway2.CachedConfig.ASP_EndPoint.Substring(0, idx + 3)
            Dim URL As String = uri & CallerVerifier.GetString2(-1144180802) & Me.TextEdit16.Text
            Process.Start(URL)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This is an Async Sub, so callers cannot await it. It returns to the caller at the first
    ''' Await and reports every failure itself through alerts and MemoEdit2. Config is loaded on
    ''' demand if ASP_EndPoint is still Nothing.
    ''' </summary>
    Private Async Sub SubmitShipmentAsync()
        Try
            If PaymentGateway2.CachedConfig.ASP_EndPoint Is Nothing Then PaymentGateway2.LoadConfig()
            Dim request As New PaymentGateway2.ShippingInfo()
            request.zipcode = Me.TextEdit20.Text
            ' CInt turns an empty EditValue (Nothing) into 0 and throws on non-numeric text, which
            ' the outer handler reports.
            request.weightInGram = CInt(Me.TextEdit17.EditValue)
            request.area = Me.TextEdit19.Text
            request.countryCode = Me.TextEdit18.Text
            request.isCod = Me.CheckEdit4.Checked
            request.codAmountInCents = CInt(Me.TextEdit21.EditValue)
            Using client As New HttpClient()
                ' The request is a PUT to ASP_EndPoint plus a fixed path. The last header joins a
                ' fixed prefix with ASP_APIToken.
                Using requestMessage As New HttpRequestMessage(HttpMethod.Put, PaymentGateway2.CachedConfig.ASP_EndPoint & CallerVerifier.GetString2(-1144171558))
                    requestMessage.Headers.Add(CallerVerifier.GetString2(-1144064780), CallerVerifier.GetString2(-1144069704))
                    requestMessage.Headers.Add(CallerVerifier.GetString2(-1144006048), CallerVerifier.GetString2(-1144069704))
                    requestMessage.Headers.Add(CallerVerifier.GetString2(-1144064825), CallerVerifier.GetString2(-1144064853))
                    requestMessage.Headers.Add(CallerVerifier.GetString2(-1144034201), CallerVerifier.GetString2(-1144006029) & PaymentGateway2.CachedConfig.ASP_APIToken)
                    Dim requestJson As String = String.Empty
                    requestJson = JsonConvert.SerializeObject(request, ApiClient.JsonSettings)
                    ' A Nothing encoding makes StringContent use UTF-8. The media type is the same
                    ' looked-up text used for two header values above.
                    Dim content As New StringContent(requestJson, Nothing, CallerVerifier.GetString2(-1144069704))
                    requestMessage.Content = content
                    Dim responseBody As String = String.Empty
                    Try
                        Using response As HttpResponseMessage = Await client.SendAsync(requestMessage)
                            Try
                                ' A non-success status does not stop processing. The status code
                                ' is written to MemoEdit2, then the body is still read, replaces
                                ' that text and is parsed.
                                response.EnsureSuccessStatusCode()
                            Catch statusError As Exception
                                Me.MemoEdit2.Text = response.StatusCode.ToString()
                            End Try
                            responseBody = Await response.Content.ReadAsStringAsync()
                            Me.MemoEdit2.Text = responseBody
                            ' The parsed reply is stored in shared PaymentGateway2 state. A
                            ' 5-second alert appears only when Status is 3 and Result is anything
                            ' other than 1.
                            PaymentGateway2.LastResponse = JsonConvert.DeserializeObject(Of PaymentGateway2.TransactionResult2)(responseBody)
                            If PaymentGateway2.LastResponse.Status = 3 Then
                                If PaymentGateway2.LastResponse.Result <> 1 Then
                                    GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144109796), 5000)
                                End If
                            End If
                        End Using
                    Catch sendError As Exception
                        ' Send, read and parse failures all end here: an alert is shown and the
                        ' exception message goes into MemoEdit2.
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144016612) + sendError.Message.ToString, 10000)
                        Me.MemoEdit2.Text = sendError.Message.ToString
                    End Try
                End Using
            End Using
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) + ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the submission without waiting. The handler returns as soon as SubmitShipmentAsync
    ''' reaches its first Await.
    ''' </summary>
    Private Sub OnSubmitShipmentClick(sender As Object, e As EventArgs)
        SubmitShipmentAsync()
    End Sub

    ''' <summary>
    ''' F10 fills the zipcode, weight and area editors read by SubmitShipmentAsync with fixed
    ''' values, weight 1000. Country, COD flag and COD amount are left as they are.
    ''' </summary>
    Private Sub OnFormKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F10 Then
            Me.TextEdit20.Text = CallerVerifier.GetString2(-1144180857)
            Me.TextEdit17.EditValue = 1000
            Me.TextEdit19.Text = CallerVerifier.GetString2(-1144180845)
        End If
    End Sub

    ''' <summary>
    ''' The only action is MainMenuHelper.SaveConfiguration.
    ''' </summary>
    Private Sub OnAboutClick(sender As Object, e As EventArgs)
        MainMenuHelper.SaveConfiguration()
    End Sub

End Class
