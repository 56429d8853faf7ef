' Edits one invoice record whose details are stored as JSON text. On load the form binds its
' lookups and reads the record's JSON into JsonMemoEdit. LoadFromJson then copies that JSON into
' the editors. On save, SaveToJson rebuilds the JSON from the editors into the same memo, and the
' click handler sends that text to the database together with the record id. The memo and
' _recordId are the state that load and save share. The remaining handlers fill buyer fields from
' a settings file or from the customer's database record, open or browse the creditor, tune the
' creditor popup, and keep the project reference text in step with its lookup.
Imports System.IO
Imports Newtonsoft.Json

Public Class InvoiceForm
    ''' <summary>
    ''' Holds the constructor's integer id as text. Both the load query and the save statement
    ''' append it as their final piece, so the default id 0 becomes "0".
    ''' </summary>
    Private _recordId As String
    Private _spareText As String

    ''' <summary>
    ''' The record id defaults to 0 when the caller gives none. It is converted to a string once
    ''' here and never changed afterwards.
    ''' </summary>
    Public Sub New(Optional recordId As Integer = 0)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _recordId = CStr(recordId)

    End Sub

    ''' <summary>
    ''' The lookup bindings and the memo are set up before LoadFromJson runs, so the JSON values are
    ''' applied to editors that already have their data sources. Any exception stops the remaining
    ''' steps and disables SaveButton, so a form that failed to load cannot write back a half-filled
    ''' record.
    ''' </summary>
    Private Sub InvoiceForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The Tag carries the source passed to BindLookUpFromFile. Both file-based lookups use
            ' the same two column-name arguments and the same trailing arguments.
            Me.TransmissionFailureLookUpEdit.Tag = CallerVerifier.GetString2(-1142573227)
            GridHelper.BindLookUpFromFile(Me.TransmissionFailureLookUpEdit, CStr(Me.TransmissionFailureLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), String.Empty, False, 12)
            Me.ProjectReferenceLookUpEdit.Tag = CallerVerifier.GetString2(-1142573002)
            GridHelper.BindLookUpFromFile(Me.ProjectReferenceLookUpEdit, CStr(Me.ProjectReferenceLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246835), String.Empty, False, 12)
            ' The Tag text is built from fixed fragments, DataAccess.DefaultBackgroundPath
            ' repeated six times, and one FormatLabelText result. It is then passed as the source
            ' text to BindSearchLookUpFromDatabase.
            Me.CreditorSearchLookUpEdit.Tag = CallerVerifier.GetString2(-1144214556) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043021) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144043094) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144030454) & DataAccess.DefaultBackgroundPath & CallerVerifier.GetString2(-1144214641) & DataAccess.FormatLabelText(CallerVerifier.GetString2(-1144213770), CallerVerifier.GetString2(-1144213794), False) & CallerVerifier.GetString2(-1144213839)
            GridHelper.BindSearchLookUpFromDatabase(Me.CreditorSearchLookUpEdit, DirectCast(Me.CreditorSearchLookUpEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View, CStr(Me.CreditorSearchLookUpEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144106731), CallerVerifier.GetString2(-1144213896), True, True)
            DirectCast(Me.CreditorSearchLookUpEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.OptionsView.ShowAutoFilterRow = True
            ' The scalar string returned for this record id becomes the memo text, and
            ' LoadFromJson reads it from there. This step must therefore come before the
            ' LoadFromJson call.
            DirectCast(Me.JsonMemoEdit, DevExpress.XtraEditors.TextEdit).Text = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142572302) & Me._recordId.ToString())
            ' Four fixed choices are offered. LoadFromJson and SaveToJson exchange the combo's
            ' Text, not an index.
            Me.PaymentMeansComboBoxEdit.Properties.Items.Add(CallerVerifier.GetString2(-1144033944))
            Me.PaymentMeansComboBoxEdit.Properties.Items.Add(CallerVerifier.GetString2(-1144034006))
            Me.PaymentMeansComboBoxEdit.Properties.Items.Add(CallerVerifier.GetString2(-1144033580))
            Me.PaymentMeansComboBoxEdit.Properties.Items.Add(CallerVerifier.GetString2(-1144033552))
            LoadFromJson()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144100640) & ex.Message.ToString, 10000)
            Me.SaveButton.Enabled = False
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Deserializes the memo text into InvoiceDetails and copies its fields into the editors. If
    ''' deserialization yields Nothing, every editor is left as it was. If an exception occurs
    ''' partway, the fields assigned before it keep their new values, and the error is only shown as
    ''' an alert.
    ''' </summary>
    Private Sub LoadFromJson()
        Try
            Dim invoice As InvoiceModels.InvoiceDetails = JsonConvert.DeserializeObject(Of InvoiceModels.InvoiceDetails)(DirectCast(Me.JsonMemoEdit, DevExpress.XtraEditors.TextEdit).Text)
            If invoice Is Nothing Then Exit Sub
            '----------------
            If invoice.paymentDueDate.HasValue Then Me.PaymentDueDateEdit.DateTime = invoice.paymentDueDate.Value
            Me.PaymentTermsTextEdit.Text = invoice.paymentTerms
            Me.BuyerReferenceTextEdit.Text = invoice.buyerReference
            Me.BuyerReferenceNewTextEdit.Text = invoice.buyerReferenceNewBT10
            Me.BuyerIdentifierTextEdit.Text = invoice.buyerIdentifier
            Me.ProjectReferenceTextEdit.Text = invoice.projectReference
            Me.ContractReferenceTextEdit.Text = invoice.contractReference
            Me.PurchaseOrderTextEdit.Text = invoice.purchaseOrderReference
            DirectCast(Me.CreditorSearchLookUpEdit, DevExpress.XtraEditors.BaseEdit).EditValue = invoice.CreditorReferenceId
            DirectCast(Me.PaymentMeansComboBoxEdit, DevExpress.XtraEditors.TextEdit).Text = invoice.paymentMeansTypeCode
            Me.InvoiceNoteTextEdit.Text = invoice.InvoiceNote
            ' Only the first credit transfer is shown. SaveToJson writes back a list with exactly
            ' one transfer, so any further entries are not carried over on save.
            If invoice.creditTransfers IsNot Nothing AndAlso invoice.creditTransfers.Count > 0 Then
                Dim transfer As New InvoiceModels.CreditTransfer
                transfer = invoice.creditTransfers(0)
                Me.AccountNameTextEdit.Text = transfer.accountName
                Me.AccountIdentifierTextEdit.Text = transfer.accountIdentifier
                Me.ServiceProviderTextEdit.Text = transfer.serviceProviderIdentifier
            End If
            '----------------
            If invoice.transmissionFailureId.HasValue Then DirectCast(Me.TransmissionFailureLookUpEdit, DevExpress.XtraEditors.BaseEdit).EditValue = invoice.transmissionFailureId
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144025463) & ex.Message.ToString, 10000)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new InvoiceDetails from the editors alone, so JSON properties that no editor maps
    ''' are not kept. The serialized result replaces the memo text, which SaveButton_Click then
    ''' reads.
    ''' </summary>
    Private Sub SaveToJson()
        Dim invoice As New InvoiceModels.InvoiceDetails
        invoice.paymentDueDate = Me.PaymentDueDateEdit.DateTime
        invoice.paymentTerms = Me.PaymentTermsTextEdit.Text
        invoice.buyerReference = Me.BuyerReferenceTextEdit.Text
        invoice.buyerReferenceNewBT10 = Me.BuyerReferenceNewTextEdit.Text
        invoice.buyerIdentifier = Me.BuyerIdentifierTextEdit.Text
        invoice.projectReference = Me.ProjectReferenceTextEdit.Text
        invoice.contractReference = Me.ContractReferenceTextEdit.Text
        invoice.purchaseOrderReference = Me.PurchaseOrderTextEdit.Text
        invoice.paymentMeansTypeCode = DirectCast(Me.PaymentMeansComboBoxEdit, DevExpress.XtraEditors.TextEdit).Text
        ' The creditor id is taken only when the lookup passes validation; otherwise the JSON gets
        ' null. DirectCast to Integer? succeeds only if EditValue is a boxed Integer or Nothing;
        ' any other type throws InvalidCastException.
        If GridHelper.ValidateSearchLookUpEdit(Me.CreditorSearchLookUpEdit, String.Empty, False, False) Then
            invoice.CreditorReferenceId = DirectCast(DirectCast(Me.CreditorSearchLookUpEdit, DevExpress.XtraEditors.BaseEdit).EditValue, Integer?)
        Else
            invoice.CreditorReferenceId = Nothing
        End If
        ' One transfer is always added, even when all three account fields are empty.
        invoice.creditTransfers = New List(Of InvoiceModels.CreditTransfer)
        Dim transfer As New InvoiceModels.CreditTransfer
        transfer.accountName = Me.AccountNameTextEdit.Text
        transfer.accountIdentifier = Me.AccountIdentifierTextEdit.Text
        transfer.serviceProviderIdentifier = Me.ServiceProviderTextEdit.Text
        invoice.creditTransfers.Add(transfer)
        '----------------
        If GridHelper.ValidateLookUpEdit(Me.TransmissionFailureLookUpEdit, String.Empty, False, False) Then
            invoice.transmissionFailureId = DirectCast(DirectCast(Me.TransmissionFailureLookUpEdit, DevExpress.XtraEditors.BaseEdit).EditValue, Integer?)
        Else
            invoice.transmissionFailureId = Nothing
        End If
        invoice.InvoiceNote = Me.InvoiceNoteTextEdit.Text
        DirectCast(Me.JsonMemoEdit, DevExpress.XtraEditors.TextEdit).Text = JsonConvert.SerializeObject(invoice)
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            SaveToJson()
            ' SaveToJson leaves its errors to the Catch below, which reports them once, so this
            ' statement runs only when the hidden memo holds the newly serialized text.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142572355) & AppHelper.EscapeQuotes(DirectCast(Me.JsonMemoEdit, DevExpress.XtraEditors.TextEdit).Text) & CallerVerifier.GetString2(-1144064406) & Me._recordId.ToString()
            ' The statement is first kept in the shared DataAccess.ControlTypeName and then
            ' executed from there. It is built from the memo text passed through EscapeQuotes,
            ' with the record id appended as the last piece.
            DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, True, True)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex.Message.ToString, 10000)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' The picker receives the creditor lookup editor as its last argument and is disposed by Using
    ''' when the dialog closes. Any exception is ignored without an alert.
    ''' </summary>
    Private Sub BrowseCreditorButton_Click(sender As Object, e As EventArgs) Handles BrowseCreditorButton.Click
        Try
            Using picker As New RecordPickerForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Me.CreditorSearchLookUpEdit)
                Me.AddOwnedForm(picker)
                picker.ShowDialog()
            End Using
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Opens the creditor detail only when the lookup passes validation. CInt converts EditValue to
    ''' the id that is passed on, and any failure is ignored.
    ''' </summary>
    Private Sub OpenCreditorButton_Click(sender As Object, e As EventArgs) Handles OpenCreditorButton.Click
        Try
            If GridHelper.ValidateSearchLookUpEdit(Me.CreditorSearchLookUpEdit, String.Empty, False, False) Then FormLauncher.OpenGridDetail(Me, CInt(DirectCast(Me.CreditorSearchLookUpEdit, DevExpress.XtraEditors.BaseEdit).EditValue), Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Catch
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Each time the popup opens, one column is hidden, another is set to width 150, the popup is
    ''' resized to best fit, and the columns are fitted. Any failure is ignored, and the popup then
    ''' keeps its current layout.
    ''' </summary>
    Private Sub CreditorSearchLookUpEdit_Popup(sender As Object, e As EventArgs) Handles CreditorSearchLookUpEdit.Popup
        Try
            DirectCast(Me.CreditorSearchLookUpEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.Columns(CallerVerifier.GetString2(-1144101327)).Visible = False
            DirectCast(Me.CreditorSearchLookUpEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.Columns(CallerVerifier.GetString2(-1144046671)).Width = 150
            DirectCast(Me.CreditorSearchLookUpEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            DirectCast(Me.CreditorSearchLookUpEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).View.BestFitColumns()
            Me.CreditorSearchLookUpEdit.ShowPopup()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Alt+Shift+D fills eight text editors with fixed strings. A KeyDown handler on the form
    ''' receives keys typed into child editors only when the form's KeyPreview is enabled.
    ''' </summary>
    Private Sub InvoiceForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If (e.KeyCode = Keys.D And e.Alt And e.Shift) Then
                Me.PaymentTermsTextEdit.Text = CallerVerifier.GetString2(-1142572445)
                Me.BuyerReferenceTextEdit.Text = CallerVerifier.GetString2(-1142572468)
                Me.BuyerIdentifierTextEdit.Text = CallerVerifier.GetString2(-1142572053)
                Me.ProjectReferenceTextEdit.Text = CallerVerifier.GetString2(-1142572033)
                Me.ContractReferenceTextEdit.Text = CallerVerifier.GetString2(-1142572081)
                Me.AccountIdentifierTextEdit.Text = CallerVerifier.GetString2(-1142572079)
                Me.AccountNameTextEdit.Text = CallerVerifier.GetString2(-1142572097)
                Me.ServiceProviderTextEdit.Text = CallerVerifier.GetString2(-1142572159)
            End If
        Catch
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The buyer settings file path is built from the startup folder and two fixed segments. If the
    ''' file is missing, the user is asked with No as the default button; only Yes continues, and No
    ''' or Cancel leave the fields unchanged. If the file still does not exist after the progress
    ''' form closes, ReadXml throws, and the Catch shows the alert.
    ''' </summary>
    Private Sub PickBuyerButton_Click(sender As Object, e As EventArgs) Handles PickBuyerButton.Click
        Try
            Dim settingsPath As String = AppHelper.CombinePathSegments(Application.StartupPath & CallerVerifier.GetString2(-1143884499), CallerVerifier.GetString2(-1142124865))
            If Not File.Exists(settingsPath) Then
                If DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1144381842) & settingsPath & CallerVerifier.GetString2(-1143884532), CallerVerifier.GetString2(-1143884091), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    ' Entries is cleared before one row is added, so it holds just that row when
                    ' the progress form opens.
                    PaymentGateway2.Entries.Clear()
                    PaymentGateway2.Entries.Add(New PaymentGateway2.GridRow() With {._referenceOne = CallerVerifier.GetString2(-1142124916), ._referenceTwo = CallerVerifier.GetString2(-1142124965)})
                    Dim progressForm As New UpdateProgressForm(True)
                    Me.AddOwnedForm(progressForm)
                    progressForm.ShowDialog()
                    progressForm.Dispose()
                Else
                    Exit Sub
                End If
            End If
            Dim buyerSet As New DataSet
            Dim buyerTable As New DataTable
            buyerSet = New DataSet
            buyerSet.ReadXml(settingsPath, XmlReadMode.ReadSchema)

            ' The named table must exist in the file. Without it the user gets an error and
            ' nothing is shown.
            If buyerSet.Tables(CallerVerifier.GetString2(-1142125016)) Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143884242), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            buyerTable = buyerSet.Tables(CallerVerifier.GetString2(-1142125016))
            ' Gives the table a primary key on a single column before it is handed to the browser
            ' form.
            buyerTable.PrimaryKey = {buyerTable.Columns(CallerVerifier.GetString2(-1144101327))}
            Dim browser As New RecordBrowserForm(buyerTable, 1024, 728, CallerVerifier.GetString2(-1142124999), Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
            Me.AddOwnedForm(browser)
            browser.ShowDialog()
            browser.Dispose()
            ' The buyer fields change only when FormLauncher.CurrentRow is set after the browser
            ' closes. CStr on a DBNull cell throws, and that ends in the Catch alert.
            If FormLauncher.CurrentRow IsNot Nothing Then
                Me.BuyerIdentifierTextEdit.Text = CStr(FormLauncher.CurrentRow(CallerVerifier.GetString2(-1142125033)))
                Me.BuyerReferenceTextEdit.Text = CStr(FormLauncher.CurrentRow(CallerVerifier.GetString2(-1142124560)))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144099734) & ex.Message.ToString, 10000)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' The customer key is passed through EscapeQuotes and appended to a fixed query. The scalar
    ''' result is deserialized as BuyerInfo. If that result is Nothing, reading buyerIdentifier
    ''' throws, and the Catch reports it, leaving both fields unchanged.
    ''' </summary>
    Private Sub LoadBuyerButton_Click(sender As Object, e As EventArgs) Handles LoadBuyerButton.Click
        Try
            ' The customer comes from the MainLookUp of GetRecordEditForm5(), so a customer must be
            ' chosen there first.
            If Not GridHelper.ValidateSearchLookUpEdit(ServiceRegistry.GetRecordEditForm5().MainLookUp, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1142572141), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim buyerJson As String = DataAccess2.ExecuteScalarString(CallerVerifier.GetString2(-1142125292) & AppHelper.EscapeQuotes(CStr(DirectCast(ServiceRegistry.GetRecordEditForm5().MainLookUp, DevExpress.XtraEditors.BaseEdit).EditValue)))
            Dim buyer As InvoiceModels.BuyerInfo = JsonConvert.DeserializeObject(Of InvoiceModels.BuyerInfo)(buyerJson)
            '----------------
            Me.BuyerIdentifierTextEdit.Text = buyer.buyerIdentifier
            Me.BuyerReferenceTextEdit.Text = buyer.buyerReference
            GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142572280), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143892487) & ex.Message.ToString, 10000)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the part of the text after the first "|" and puts the new lookup value and the
    ''' separator in front of it. For example, when the Contains check passes and the text is
    ''' "P1|x|y", Split('|') gives P1, x and y, and only x is kept, so anything after a second "|"
    ''' is dropped. If EditValue is Nothing, or Split returns a single element, an exception occurs
    ''' and the text stays unchanged.
    ''' </summary>
    Private Sub ProjectReferenceLookUpEdit_EditValueChanged(sender As Object, e As EventArgs) Handles ProjectReferenceLookUpEdit.EditValueChanged
        Try
            Dim previousSuffix As String = If(String.IsNullOrEmpty(Me.ProjectReferenceTextEdit.Text), String.Empty, If(Me.ProjectReferenceTextEdit.Text.Contains(CallerVerifier.GetString2(-1144116808)), Me.ProjectReferenceTextEdit.Text.Split("|"c)(1), String.Empty))
            Me.ProjectReferenceTextEdit.Text = DirectCast(Me.ProjectReferenceLookUpEdit, DevExpress.XtraEditors.BaseEdit).EditValue.ToString() & CallerVerifier.GetString2(-1144116808) & previousSuffix

        Catch
            Exit Sub
        End Try
    End Sub

End Class
