' Builds a read-only or editable view of one stored payment record and fills the editors from the
' record's saved response. The constructor does all the work in a fixed order. It stores its
' arguments, then picks the first tab caption, icon and ProjectId from the _stage range. For an
' editable form it checks a parent record for an earlier response. It then builds a query from
' ViewMode and ItemId, loads that record, and parses its response body into one of three shapes
' chosen by ProjectId and _stage. The query text passes through the shared
' AppHelper.LastReportPath, and the parsed gateway reply is kept in the shared
' PaymentGateway2.LastResponse, so other code reading either sees the values left here.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class DataEditorForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, not from a finalizer, while the
        ' base class is always disposed.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Go by the declared types rather than the names: LabelControl48, LabelControl15 and
    ''' PanelControl1 are buttons, LabelControl46 is a text editor, and LabelControl62 is a picture
    ''' editor.
    ''' </summary>
    Friend WithEvents TabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents templatePriceRate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents templateTab As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents validDays As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ctx As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ItemBrowse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents templateLogo As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents templateAddr As DevExpress.XtraEditors.TextEdit
    Friend WithEvents xtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents xtraTabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents templateLogoRedo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents termDesc As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents templateLogoSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents taxInvoiceRemark As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl48 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents templateMail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ServiceFeeRate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents templateBank As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents xtraTabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents templateRemarkMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents latePaymentCharged As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents templateTel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VatAmount As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents templatePrice As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClearSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents templateIncludeTaxVat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents akedDaysChanged As DevExpress.XtraEditors.TextEdit
    Friend WithEvents templateCondition As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents templateFooter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents templateTax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents templatePayment As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents templateDelivery As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents variableTax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents taxInvoiceHeader As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents taxInvoiceCondition As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents variableBankIncluded As DevExpress.XtraEditors.TextEdit
    Friend WithEvents stockItemCycleCount As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents stockItemSellByExpire As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl46 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents stockItemMandatorySerial As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl62 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents taxInvoiceFooter As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TelephoneNumbertextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents stockItemReturn As DevExpress.XtraEditors.CheckEdit

    Private _elapsedTime As TimeSpan
    ''' <summary>
    ''' The code chooses the path: one prefix ends in an error, another is passed over, and any
    ''' other code gets its body parsed. The body must be non-empty before anything is parsed. Both
    ''' are first taken from the parent record and then overwritten by the main record.
    ''' </summary>
    Dim _responseCode As String = String.Empty
    Dim _responseBody As String = String.Empty
    ''' <summary>
    ''' Starts as an empty instance. The deserialization for stages 3 to 6 replaces it, and that
    ''' result may be Nothing.
    ''' </summary>
    Private _posTransaction As New PaymentGateway2.CardPaymentDetails
    Private ItemId As Integer
    Dim ParentId, ViewMode, _stage, _serviceId, RecordStatus As Integer
    Private _errorMessage As String = String.Empty
    ''' <summary>
    ''' Stays 0 unless the stage sets 1, 4 or 5, so stages 3 to 6 and any stage above 10 keep 0. It
    ''' is passed to PaymentGateway2.IsKnownTxnType to decide whether the gateway parsing paths run.
    ''' </summary>
    Dim ProjectId As Integer = 0
    Private _isReadOnly, _autoPrint As Boolean
    Private _pendingNote As String
    ''' <summary>
    ''' Settings parsed from the row of TableLoader.PosSettingsTable matched to _serviceId. A failed
    ''' parse only raises an alert.
    ''' </summary>
    Private _receiptInfo As PaymentGateway2.PosSettings2
    ''' <summary>
    ''' Filled from the loaded record, but only when ViewMode is 1 or 2.
    ''' </summary>
    Dim ActiveFilter As String = String.Empty

    Public Sub New(parent As Integer, status As Integer, view As Integer, serviceId As Integer, stage As Integer, isReadOnly As Boolean, amount As Decimal, Optional item As Integer = 0, Optional autoPrint As Boolean = False, Optional pendingNote As String = "", Optional paymentMode As Integer = 0)
        InitializeComponent()
        ViewMode = view : ItemId = item : _autoPrint = autoPrint : _stage = stage : _isReadOnly = isReadOnly : _pendingNote = pendingNote : ParentId = parent : RecordStatus = status
        _serviceId = serviceId
        ' Checked is set only when paymentMode is 8. UpdateCheckText then runs once with Nothing
        ' for both arguments, after the check state is final.
        stockItemSellByExpire.Checked = IIf(paymentMode = 8, True, False)
        UpdateCheckText(Nothing, Nothing)
        ' When ViewMode is 0 or negative, nothing is loaded and the amount argument is ignored.
        If ViewMode > 0 Then
            ' Rounding goes away from zero, so 12.345 shows as 12.35 and -12.345 as -12.35, where
            ' banker's rounding would give 12.34. A value loaded later may replace it.
            templateAddr.EditValue = Math.Round(amount, 2, MidpointRounding.AwayFromZero)
            ' The ranges are checked in order: below 3 gives ProjectId 1; 3 to 4 and 5 to 6 hide
            ' templatePriceRate; 7 to 8 give 4; 9 to 10 give 5. A stage above 10 matches none, so
            ' the caption, icon and ProjectId stay unchanged.
            If _stage < 3 Then
                xtraTabPage1.Text = CallerVerifier.GetString2(-1142075668)
                ProjectId = 1
                templateTab.Image = ImageResources.GetBitmap119()
            ElseIf _stage >= 3 And _stage <= 4 Then
                xtraTabPage1.Text = CallerVerifier.GetString2(-1142075725)
                templatePriceRate.Visible = False
            ElseIf _stage >= 5 And _stage <= 6 Then
                xtraTabPage1.Text = CallerVerifier.GetString2(-1142075788)
                templatePriceRate.Visible = False
            ElseIf _stage >= 7 And _stage <= 8 Then
                xtraTabPage1.Text = CallerVerifier.GetString2(-1142075879)
                ProjectId = 4
                templateTab.Image = ImageResources.BitmapResource034()
            ElseIf _stage >= 9 And _stage <= 10 Then
                xtraTabPage1.Text = CallerVerifier.GetString2(-1142075436)
                ProjectId = 5
                LabelControl44.Text = CallerVerifier.GetString2(-1142075545)
                templateTab.Image = ImageResources.GetProviderLogo()
            End If
            ' An exception here shows a timed alert and then falls through to Continuare, so the
            ' main record still loads.
            Try
                ' Only an editable form gets the red, larger-font button text and the parent
                ' lookup.
                If Not _isReadOnly Then
                    templateLogoSelect.Text = CallerVerifier.GetString2(-1143037459)
                    templateLogoSelect.ForeColor = Color.Red
                    templateLogoSelect.Appearance.Font = New Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, FontStyle.Regular)
                    ' With And, both sides are always evaluated, so IsKnownTxnType runs even when
                    ' ViewMode is 4 or more.
                    If ViewMode < 4 And PaymentGateway2.IsKnownTxnType(ProjectId) Then
                        ' The query text is built from ParentId and stored in the shared path, and
                        ' the next line reads it from there. The assignments further down
                        ' overwrite it for ViewMode 1 to 4.
                        AppHelper.LastReportPath = CallerVerifier.GetString2(-1142075529) + ParentId.ToString + CallerVerifier.GetString2(-1144051193)
                        Dim dtRecordCont As DataTable = DataAccess2.FillDataTable(AppHelper.LastReportPath, CallerVerifier.GetString2(-1144099859))
                        If dtRecordCont IsNot Nothing Then
                            ' The parent check needs exactly one row; zero rows or several rows
                            ' skip it without any message.
                            If dtRecordCont.Rows.Count = 1 Then
                                Dim dr As DataRow = dtRecordCont.Rows(0)
                                ' Nulls are replaced with defaults first, so the empty checks
                                ' below see default values instead of DBNull.
                                DataAccess.FillNullColumnsWithDefaults(dr, False)
                                ' The four columns form two code and body pairs. If all four are
                                ' empty, an alert shows and control jumps past this Try to
                                ' Continuare.
                                If AppHelper.IsNullOrEmptyValue(dr(CallerVerifier.GetString2(-1144033291))) And AppHelper.IsNullOrEmptyValue(dr(CallerVerifier.GetString2(-1144005608))) And AppHelper.IsNullOrEmptyValue(dr(CallerVerifier.GetString2(-1144033320))) And AppHelper.IsNullOrEmptyValue(dr(CallerVerifier.GetString2(-1144005203))) Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142075212), 5000) : GoTo Continuare
                                ' The first pair wins when its code is set. Otherwise the second
                                ' pair is used when its code is set. If neither code is set, both
                                ' fields stay empty and nothing below runs.
                                If Not AppHelper.IsNullOrEmptyValue(dr(CallerVerifier.GetString2(-1144033291))) Then
                                    _responseCode = AppHelper.ToStringOrEmpty(dr(CallerVerifier.GetString2(-1144033291)))
                                    _responseBody = AppHelper.ToStringOrEmpty(dr(CallerVerifier.GetString2(-1144005608)))
                                ElseIf Not AppHelper.IsNullOrEmptyValue(dr(CallerVerifier.GetString2(-1144033320))) Then
                                    _responseCode = AppHelper.ToStringOrEmpty(dr(CallerVerifier.GetString2(-1144033320)))
                                    _responseBody = AppHelper.ToStringOrEmpty(dr(CallerVerifier.GetString2(-1144005203)))
                                End If
                                If _responseBody.Length > 0 Then
                                    ' A code with this prefix ends the parent check with no
                                    ' message, and a code with the second prefix is passed over as
                                    ' well. Only other codes are parsed to show an id.
                                    If _responseCode.StartsWith(CallerVerifier.GetString2(-1144033427)) Then GoTo ContinuaFaraEroriRamaseamNumerar
                                    If Not _responseCode.StartsWith(CallerVerifier.GetString2(-1144020967)) Then
                                        ' ProjectId 5 parses a ProgressReporter and shows its
                                        ' sessionId. Every other known type parses a
                                        ' TransactionResult2 into the shared LastResponse and
                                        ' shows Transaction.id. templateBank and templateLogoRedo
                                        ' become visible only after a successful parse.
                                        If ProjectId = 5 Then
                                            Dim neRespSell As BootstrapHelper.ProgressReporter = JsonConvert.DeserializeObject(Of BootstrapHelper.ProgressReporter)(_responseBody, PaymentGateway2.JsonSettings)
                                            If neRespSell IsNot Nothing Then
                                                templateBank.Text = neRespSell.sessionId : templateBank.Visible = True : templateLogoRedo.Visible = True
                                            End If
                                        Else
                                            PaymentGateway2.LastResponse = JsonConvert.DeserializeObject(Of PaymentGateway2.TransactionResult2)(_responseBody, PaymentGateway2.JsonSettings)
                                            ' A reply that will not parse ends the parent check
                                            ' without a message.
                                            If PaymentGateway2.LastResponse Is Nothing Then GoTo ContinuaFaraEroriRamaseamNumerar
                                            templateBank.Text = PaymentGateway2.LastResponse.Transaction.id : templateBank.Visible = True : templateLogoRedo.Visible = True
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
' This label sits inside the Try, so jumping here ends the block normally.
ContinuaFaraEroriRamaseamNumerar:
            Catch ex As Exception : GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142075381) + ex.Message.ToString, 10000)
            End Try
' Reached after the parent check, whether it succeeded, was skipped, jumped here on all-empty
' columns, or failed.
Continuare:
            ' Filtru is passed as the first format argument for ViewMode 1 and 2, and ItemId as
            ' the second. ViewMode 3 and 4 append ItemId directly. For ViewMode above 4 none of
            ' these branches runs, so the path keeps its earlier value.
            Dim Filtru As String = DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144061897), CallerVerifier.GetString2(-1144100244)) + CallerVerifier.GetString2(-1142075386)
            If ViewMode = 1 Then
                AppHelper.LastReportPath = String.Format(CallerVerifier.GetString2(-1142074901), Filtru, ItemId.ToString())
            ElseIf ViewMode = 2 Then
                AppHelper.LastReportPath = String.Format(CallerVerifier.GetString2(-1142074639), Filtru, ItemId.ToString())
            ElseIf ViewMode = 3 Then
                AppHelper.LastReportPath = CallerVerifier.GetString2(-1142074402) + ItemId.ToString
            ElseIf ViewMode = 4 Then
                AppHelper.LastReportPath = CallerVerifier.GetString2(-1142074551) + ItemId.ToString
            End If
            Try
                Dim dtRecordCont As DataTable = DataAccess2.FillDataTable(AppHelper.LastReportPath, CallerVerifier.GetString2(-1144099859))
                ' A missing table or an empty result shows an alert and skips all parsing.
                If dtRecordCont Is Nothing OrElse dtRecordCont.Rows.Count = 0 Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142074138), 5000) : GoTo DupaCar
                ' Only the first row is used, even if the query returns several.
                Dim dr As DataRow = dtRecordCont.Rows(0) : DataAccess.FillNullColumnsWithDefaults(dr, False)
                ' These assignments replace whatever the parent check put in the response fields.
                _responseCode = dr(CallerVerifier.GetString2(-1144033418)) : _responseBody = dr(CallerVerifier.GetString2(-1142074177))
                If ViewMode < 3 Then
                    ' This runs for ViewMode 1 and 2 only.
                    akedDaysChanged.Text = dr(CallerVerifier.GetString2(-1144019105)) : ActiveFilter = dr(CallerVerifier.GetString2(-1144110634)) : templatePrice.Text = dr(CallerVerifier.GetString2(-1144010669))
                    ' When the two columns match, that value replaces the rounded amount argument.
                    ' For example, if both hold 50, templateAddr shows 50.
                    If dr(CallerVerifier.GetString2(-1144010669)) = dr(CallerVerifier.GetString2(-1144113078)) Then templateAddr.EditValue = dr(CallerVerifier.GetString2(-1144113078))
                End If
                If _responseBody.Length > 0 Then
                    If PaymentGateway2.IsKnownTxnType(ProjectId) Then
                        ' If the settings fail to parse, only an alert shows and the steps below
                        ' still run.
                        Dim rs As String = SqlClauseBuilder.FindRowValue(TableLoader.PosSettingsTable, CallerVerifier.GetString2(-1144019153), _serviceId) : _receiptInfo = JsonConvert.DeserializeObject(Of PaymentGateway2.PosSettings2)(rs, PaymentGateway2.JsonSettings)
                        If _receiptInfo Is Nothing Then GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144019139), 5000)
                        ' For an error code, the button is disabled and _errorMessage keeps the
                        ' text from index 9 onward, so a 15-character code leaves 6 characters.
                        ' CloseForm(False) does not throw if no splash form is open, and a modal
                        ' error box follows.
                        If _responseCode.StartsWith(CallerVerifier.GetString2(-1144033427)) Then
                            templateLogoSelect.Enabled = False
                            _errorMessage = _responseCode.Substring(9, _responseCode.Length - 9)
                            SplashScreenManager.CloseForm(False)
                            XtraMessageBox.Show(CallerVerifier.GetString2(-1142074239), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ElseIf Not _responseCode.StartsWith(CallerVerifier.GetString2(-1144020967)) Then
                            templateLogoSelect.Enabled = False
                            If ProjectId = 5 Then
                                Dim neRespSell As BootstrapHelper.ProgressReporter = JsonConvert.DeserializeObject(Of BootstrapHelper.ProgressReporter)(_responseBody, PaymentGateway2.JsonSettings)
                                If neRespSell Is Nothing Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142074028), 10000) : GoTo DupaCar
                                ' The amount is divided by 100, so a stored 1250 shows as 12.5.
                                ' The raw body goes to templateRemarkMemo.
                                templateMail.Text = neRespSell.sessionId : templateTel.Text = neRespSell.transactionId : templateAddr.EditValue = neRespSell.amount / 100 : templateRemarkMemo.Text = _responseBody
                            Else
                                PaymentGateway2.LastResponse = JsonConvert.DeserializeObject(Of PaymentGateway2.TransactionResult2)(_responseBody, PaymentGateway2.JsonSettings)
                                If PaymentGateway2.LastResponse Is Nothing Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142074028), 10000) : GoTo DupaCar
                                ' This uses the same division by 100 as above. The memo shows the
                                ' formatted reply rather than the raw JSON.
                                templateMail.Text = PaymentGateway2.LastResponse.id : templateTel.Text = PaymentGateway2.LastResponse.Transaction.id : templateAddr.EditValue = PaymentGateway2.LastResponse.Transaction.Amount / 100 : templateRemarkMemo.Text = PaymentGateway2.FormatTransactionResult(PaymentGateway2.LastResponse)
                            End If
                        End If
                    ElseIf _stage >= 3 And _stage <= 6 Then
                        _posTransaction = JsonConvert.DeserializeObject(Of PaymentGateway2.CardPaymentDetails)(_responseBody)
                        If _posTransaction Is Nothing Then GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142074028), 10000) : GoTo DupaCar
                        templateTel.Text = _posTransaction.POS_Trans_TransactionId : templateMail.Enabled = False : templateAddr.EditValue = _posTransaction.POS_Trans_Amount : templateRemarkMemo.Text = PaymentGateway2.FormatCardDetails(_posTransaction)
                    End If
                End If
' This label sits inside the Try, so every jump here ends the load normally without a further
' message.
DupaCar:
            Catch ex As Exception : GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144026019) + ex.Message.ToString, 10000)
            End Try
        End If
    End Sub


    ' Controls the code uses that no piece declares.
    Friend WithEvents ResponseMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents RequestMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents DetailMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents CycleCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ReferenceTwoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SubmitTypeTwoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusPictureEdit As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SubmitTypeOneButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LoadTableButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrimaryOptionCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OwnboxInMarketingSendMail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PasswordInMarketingSendMail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnShowTransactions As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtDefaultRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSubmit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferenceTwoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReferenceOneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToggleCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkRunImport As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtStatus As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkPrint As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents picStatus As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents txtSecondRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLimit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtReference As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MemoSubjectInMarketingSendMail As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents MemoToLogInMarketingSendMail As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents memoDetails As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents chkDelay As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblElapsed As DevExpress.XtraEditors.LabelControl

End Class
