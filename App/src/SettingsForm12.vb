' Edits one payment-terminal settings record, stored as JSON, and writes it back to the database.
' On load the JSON is read by the id given to the constructor into JsonEdit, and LoadSettings
' copies its fields into the controls. SaveSettings goes the other way, rebuilding JsonEdit from
' the controls, and the send button saves and then writes that text back under the same id.
' JsonEdit is the shared state between loading, saving, sending and the connection check. The
' payment-type lookup's value picks which gateway call the query and key buttons make, and which
' controls are enabled.
Imports Newtonsoft.Json
Imports DevExpress.XtraEditors

Public NotInheritable Class SettingsForm12
    ''' <summary>
    ''' The record id kept as text so it can be appended to the read and write statements; it is "0"
    ''' when the form is built without an id.
    ''' </summary>
    Private settingsId As String

    Public Sub New(Optional ByVal id As Integer = 0)
        InitializeComponent()
        Me.settingsId = CStr(id)
    End Sub

    Private Sub SettingsForm12_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            Me.PaymentMeansCombo.Properties.Items.Add(CallerVerifier.GetString2(-1144033944))
            Me.PaymentMeansCombo.Properties.Items.Add(CallerVerifier.GetString2(-1144033945))
            Me.PaymentMeansCombo.Properties.Items.Add(CallerVerifier.GetString2(-1144033566))
            Me.PaymentMeansCombo.Properties.Items.Add(CallerVerifier.GetString2(-1144033580))
            Me.PaymentMeansCombo.Properties.Items.Add(CallerVerifier.GetString2(-1144870094))
            ' The stored JSON becomes the editor text, and LoadSettings parses it from there. It
            ' is not kept anywhere else.
            Me.JsonEdit.Text = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1143521436) & Me.settingsId.ToString())
            ' The lookup's Tag holds the source name, and the next call reads it back from Tag.
            Me.PaymentTypeLookup.Tag = CallerVerifier.GetString2(-1143521486)
            GridHelper.BindLookUpFromFile(Me.PaymentTypeLookup, CStr(Me.PaymentTypeLookup.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144074188), String.Empty, False, 12)
            ' Runs last so that JsonEdit is filled and the lookup already has its items when its
            ' EditValue is set from the signature id.
            Call Me.LoadSettings()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub LoadSettings()
        Try
            ' Malformed JSON throws and is shown through the alert below. A Nothing result leaves
            ' every control as it was.
            Dim settings = JsonConvert.DeserializeObject(Of PaymentGateway2.PosSettings2)(Me.JsonEdit.Text)
            If settings IsNot Nothing Then
                Me.FilePathEdit.Text = settings.FileToTameiaki
                Me.ResultFileEdit.Text = settings.FileResultFromTameiaki
                Me.DeleteResultCheck.Checked = settings.FileResultFromTameiaki_Delete
                Me.FhmasIpEdit.Text = settings.FHMAS_ip
                Me.EftposEdit.Text = settings.EFTPOS_Terminal_ID
                Me.PaymentMeansCombo.Text = settings.paymentMeansTypeCode
                Me.ApiKeyEdit.Text = settings.POS_1155_ApiKey
                Me.TxnInitEdit.Text = settings.POS_1155_txninit
                Me.PosTerminalIdEdit.Text = settings.POS_1155_TerminalId
                Me.NewTokenCheck.Checked = settings.POS_1155_NewToken
                Me.MyDataIdsEdit.Text = settings.POS_1155_MyDataIds
                Me.PaymentTypeLookup.EditValue = settings.POS_1155_NSP_SignatureId
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025463) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub SaveSettings()
        Try
            ' A fresh object, so any property not set below, such as the signature id when the
            ' lookup fails validation, keeps its type default.
            Dim settings As New PaymentGateway2.PosSettings2()
            settings.FileToTameiaki = Me.FilePathEdit.Text
            settings.FileResultFromTameiaki = Me.ResultFileEdit.Text
            settings.FileResultFromTameiaki_Delete = Me.DeleteResultCheck.Checked
            settings.FHMAS_ip = Me.FhmasIpEdit.Text
            settings.EFTPOS_Terminal_ID = Me.EftposEdit.Text
            settings.paymentMeansTypeCode = Me.PaymentMeansCombo.Text
            settings.POS_1155_ApiKey = Me.ApiKeyEdit.Text
            settings.POS_1155_txninit = Me.TxnInitEdit.Text
            settings.POS_1155_TerminalId = Me.PosTerminalIdEdit.Text
            settings.POS_1155_NewToken = Me.NewTokenCheck.Checked
            settings.POS_1155_MyDataIds = Me.MyDataIdsEdit.Text
            ' The signature id is copied only when the lookup holds a valid choice. Otherwise the
            ' serialized value is the property default.
            If GridHelper.ValidateLookUpEdit(Me.PaymentTypeLookup, String.Empty, False, False) Then
                settings.POS_1155_NSP_SignatureId = CInt(Me.PaymentTypeLookup.EditValue)
            End If
            ' Overwrites the editor text. The send button and the connection check both read this
            ' text, not the controls.
            Me.JsonEdit.Text = JsonConvert.SerializeObject(settings)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025412) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub SendButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SendButton.Click
        Try
            ' Saving first makes the JSON written below match the current control values.
            Call Me.SaveSettings()
            ' The statement text is built from the escaped JSON and the record id. It is stored in
            ' the shared DataAccess.ControlTypeName before being run.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143537603) & AppHelper.EscapeQuotes(Me.JsonEdit.Text) & CallerVerifier.GetString2(-1144064406) & Me.settingsId.ToString()
            DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, True, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub FilePathButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FilePathButton.Click
        ' The current path is passed as the starting point, and the returned path replaces the
        ' field text.
        Me.FilePathEdit.Text = AppHelper.BrowseForExistingFile(Me.FilePathEdit.Text, False, String.Empty)
    End Sub

    Private Sub ResultPathButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResultPathButton.Click
        Me.ResultFileEdit.Text = AppHelper.BrowseForExistingFile(Me.ResultFileEdit.Text, False, String.Empty)
    End Sub

    ''' <summary>
    ''' An Async Sub handler. The button is disabled across the await to stop a second query while
    ''' one is pending. The Finally block re-enables it on every path, including the early Returns.
    ''' </summary>
    Private Async Sub QueryButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles QueryButton.Click
        Try
            Me.QueryButton.Enabled = False
            Dim result As PaymentGateway2.OperationResult2 = Nothing
            ' Lookup values 1, 11 and 2 each use a different gateway parser with the API key text.
            ' Value 8 loads terminals instead, and any other value shows a message and stops. For
            ' example, a value of 5 reaches the Else branch and no call is made.
            If Me.PaymentTypeLookup.EditValue = 1 Then
                result = Await PaymentGateway2.ParseResultByIdAsync(Me.ApiKeyEdit.Text)
            ElseIf Me.PaymentTypeLookup.EditValue = 11 Then
                result = Await PaymentGateway2.ParseResultByKeyAsync(Me.ApiKeyEdit.Text)
            ElseIf Me.PaymentTypeLookup.EditValue = 2 Then
                result = Await PaymentGateway2.ParseResultAsync(Me.ApiKeyEdit.Text)
            ElseIf Me.PaymentTypeLookup.EditValue = 8 Then
                result = Await BootstrapHelper.LoadTerminalsAsync()
            Else
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143525290), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If

            ' A missing result and a result reporting failure are told apart. Only the second has
            ' its own message to show.
            If result Is Nothing Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144005634), 5000)
                Return
            End If
            If Not result.GetSuccess() Then
                GridHelper.ShowErrorAlert(result.GetMessage(), 5000)
                Return
            End If

            ' The raw JSON is shown before the browser opens, so it stays visible even if no row
            ' is picked.
            Me.ResultMemo.Text = result.GetRawJson()
            Dim table As DataTable = result.GetRecordTable()
            Dim resultGrid As RecordBrowserForm = New RecordBrowserForm(table, 700, 600, CallerVerifier.GetString2(-1143524869), Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
            ' The browser is owned by this form while shown modally, then released and disposed
            ' once the dialog returns.
            Me.AddOwnedForm(resultGrid)
            resultGrid.ShowDialog()
            Me.RemoveOwnedForm(resultGrid)
            resultGrid.Dispose()
            ' After the dialog closes, the row in FormLauncher.CurrentRow is read. When it is
            ' Nothing the fields stay unchanged.
            If FormLauncher.CurrentRow IsNot Nothing Then
                ' Uses the same column name that serves as the value column when binding the
                ' payment-type lookup.
                Me.TxnInitEdit.Text = CStr(FormLauncher.CurrentRow(CallerVerifier.GetString2(-1144101327)))
                Me.PosTerminalIdEdit.Text = CStr(FormLauncher.CurrentRow(CallerVerifier.GetString2(-1144009377)))
                If Me.PaymentTypeLookup.EditValue = 8 Then
                    ' For type 8 the API key field is disabled, and it is filled from the same
                    ' column as the terminal id.
                    Me.ApiKeyEdit.Text = CStr(FormLauncher.CurrentRow(CallerVerifier.GetString2(-1144009377)))
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143524873) & ex.Message.ToString(), 10000)
        Finally
            Me.QueryButton.Enabled = True
        End Try
    End Sub

    Private Sub LookupButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LookupButton.Click
        Try
            ' Builds a fixed list of 15 rows, three texts each. Several of the first texts are the
            ' same items added to the payment-means combo on load.
            Dim rows As List(Of PaymentGateway2.GridRow) = New List(Of PaymentGateway2.GridRow)()
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144033944), ._referenceTwo = CallerVerifier.GetString2(-1143061952), ._referenceThree = CallerVerifier.GetString2(-1143537154)})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144033945), ._referenceTwo = CallerVerifier.GetString2(-1143537305), ._referenceThree = CallerVerifier.GetString2(-1143537314)})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144033922), ._referenceTwo = CallerVerifier.GetString2(-1143537377), ._referenceThree = CallerVerifier.GetString2(-1143536915)})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144033957), ._referenceTwo = CallerVerifier.GetString2(-1143536959), ._referenceThree = CallerVerifier.GetString2(-1143536990)})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144033566), ._referenceTwo = CallerVerifier.GetString2(-1143537127), ._referenceThree = CallerVerifier.GetString2(-1143536657)})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144033552), ._referenceTwo = CallerVerifier.GetString2(-1143536756), ._referenceThree = CallerVerifier.GetString2(-1143536789)})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144870085), ._referenceTwo = CallerVerifier.GetString2(-1143536861), ._referenceThree = CallerVerifier.GetString2(-1143536657)})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144034006), ._referenceTwo = CallerVerifier.GetString2(-1143536404), ._referenceThree = CallerVerifier.GetString2(-1143536394)})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144034015), ._referenceTwo = CallerVerifier.GetString2(-1143536504), ._referenceThree = CallerVerifier.GetString2(-1143536493)})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144033557), ._referenceTwo = CallerVerifier.GetString2(-1143536554), ._referenceThree = CallerVerifier.GetString2(-1143536581)})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144033580), ._referenceTwo = CallerVerifier.GetString2(-1143536189), ._referenceThree = CallerVerifier.GetString2(-1143536216)})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144033594), ._referenceTwo = CallerVerifier.GetString2(-1143536317), ._referenceThree = CallerVerifier.GetString2(-1143536303)})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144033571), ._referenceTwo = CallerVerifier.GetString2(-1143536370), ._referenceThree = CallerVerifier.GetString2(-1143536355)})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144033629), ._referenceTwo = CallerVerifier.GetString2(-1143535925), ._referenceThree = CallerVerifier.GetString2(-1143535920)})
            rows.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1144101506), ._referenceTwo = CallerVerifier.GetString2(-1143536056), ._referenceThree = CallerVerifier.GetString2(-1143536065)})
            ' The three arguments name the table's columns. A Nothing table is reported and
            ' nothing is shown.
            Dim table As DataTable = PaymentGateway2.BuildGridTable(rows, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1143535625), CallerVerifier.GetString2(-1144204538))
            If table Is Nothing Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1143535677), 5000)
                Return
            End If
            Dim browser As RecordBrowserForm = New RecordBrowserForm(table, 1024, 728, CallerVerifier.GetString2(-1143535732), Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
            Me.AddOwnedForm(browser)
            browser.ShowDialog()
            Me.RemoveOwnedForm(browser)
            browser.Dispose()
            ' Only the first column of the picked row is used, and it replaces the combo text even
            ' if it is not one of the combo's items.
            If FormLauncher.CurrentRow IsNot Nothing Then
                Me.PaymentMeansCombo.Text = CStr(FormLauncher.CurrentRow(CallerVerifier.GetString2(-1144101327)))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143535725) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Async Sub ConnectionCheckButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConnectionCheckButton.Click
        Try
            ' Only lookup value 2 supports the connection check. For other values an error is
            ' shown and no call is made.
            If Me.PaymentTypeLookup.EditValue <> 2 Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1143524915), 5000)
                Return
            End If
            Me.ConnectionCheckButton.Enabled = False
            ' Parsed from JsonEdit, so the check uses the last loaded or sent settings, not edits
            ' still in the controls.
            Dim payload As PaymentGateway2.PosSettings2 = JsonConvert.DeserializeObject(Of PaymentGateway2.PosSettings2)(Me.JsonEdit.Text)
            Dim response As String = Await PaymentGateway2.ReadStateAsync(payload)
            ' Success means the response equals one expected text exactly. Any other text,
            ' including an empty one, is treated as a failure.
            If response <> CallerVerifier.GetString2(-1144028657) Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1143524988), 5000)
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143525049), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144519884) & ex.Message.ToString(), 10000)
        Finally
            Me.ConnectionCheckButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Value 2 enables the connection check. Value 8 also disables the API key controls, so for 8
    ''' the check button and the key controls are both off.
    ''' </summary>
    Private Sub PaymentTypeLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PaymentTypeLookup.EditValueChanged
        If Me.PaymentTypeLookup.EditValue = 2 Then
            Me.ConnectionCheckButton.Enabled = True
        Else
            Me.ConnectionCheckButton.Enabled = False
        End If

        ' For any value other than 8, the API key controls are turned back on.
        Me.SetApiKeyControlsEnabled(Not Me.PaymentTypeLookup.EditValue = 8)
    End Sub

    ''' <summary>
    ''' The key box, its fetch button and its label are always switched together.
    ''' </summary>
    Private Sub SetApiKeyControlsEnabled(ByVal enabled As Boolean)
        Me.ApiKeyEdit.Enabled = enabled
        Me.FetchApiKeyButton.Enabled = enabled
        Me.ApiKeyLabel.Enabled = enabled
    End Sub

    ''' <summary>
    ''' Each gateway read is called with Nothing. Type 8 gets its own message because it has no API
    ''' key, and any other unlisted type gets the general message.
    ''' </summary>
    Private Async Sub FetchApiKeyButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FetchApiKeyButton.Click
        Try
            Me.FetchApiKeyButton.Enabled = False
            Dim result As String = String.Empty
            If Me.PaymentTypeLookup.EditValue = 1 Then
                result = Await PaymentGateway2.ReadMemoAsync(Nothing)
            ElseIf Me.PaymentTypeLookup.EditValue = 11 Then
                result = Await PaymentGateway2.ReadMemoByIdAsync(Nothing)
            ElseIf Me.PaymentTypeLookup.EditValue = 2 Then
                result = Await PaymentGateway2.ReadMemoByKeyAsync(Nothing)
            ElseIf Me.PaymentTypeLookup.EditValue = 8 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143525096), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            Else
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143525290), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If

            ' Only a non-empty key replaces the field and is persisted through PersistPosConfig.
            ' JsonEdit is not rebuilt here, so the key reaches the record only on the next send.
            If result <> String.Empty Then
                Me.ApiKeyEdit.Text = result
                PaymentGateway2.PersistPosConfig()
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143524799), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144519884) & ex.Message.ToString(), 10000)
        Finally
            Me.FetchApiKeyButton.Enabled = True
        End Try
    End Sub

End Class
