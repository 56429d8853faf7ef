' Lets the user pick a report kind, an acquirer and a date range, then fetches matching payment
' records from PaymentGateway2 and shows them as a table in an owned DataGridForm23 window. The
' Load handler checks access, registers the form with ServiceRegistry, fills both lookups and sets
' both dates to today, and the FormClosed handler clears that registration. SearchButton_Click
' builds a "Date_Between" range string from the two date editors and passes it, with the selected
' acquirer id, to one of three async loaders, or passes only the From date to BootstrapHelper for
' kind 5. The three loaders fill the same column layout, so the grid window sees one shape of
' table whichever kind is chosen.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class TransactionReportForm
    Private _loadFromPos As Integer
    ''' <summary>
    ''' Report kind passed to the constructor and placed in TransactionKindLookUp at load; the
    ''' default 0 matches none of the kinds handled in SearchButton_Click, so Search does nothing
    ''' until the user picks a kind.
    ''' </summary>
    Private _loadType As Integer
    ''' <summary>
    ''' Both arguments are optional, so the form can be opened with no arguments and then starts
    ''' with kind 0.
    ''' </summary>
    Sub New(Optional loadType As Integer = 0, Optional loadFromPos As Integer = 0)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _loadType = loadType
        _loadFromPos = loadFromPos

    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub TransactionReportForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the instance that FillDate registered, so the registry holds no reference to a
        ' closed form.
        ServiceRegistry.SetTransactionReportForm(Nothing)
    End Sub

    ''' <summary>
    ''' Runs on Load: two access checks come first, then the lookups are filled and both dates are
    ''' set to today.
    ''' </summary>
    Private Sub FillDate(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' When both conditions hold, an error is shown and Close is requested.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "BJP" Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Invalid Validation to load configuration."),
                                                        TranslationModule.Translate("Maklumat"),
                                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If

            ' Feature code 236 gates this form; the same code is shown by the F9 handler.
            If Not MainMenuHelper.IsFeatureAllowed(236, "") Then
                ' Closes any open splash screen first, then shows the code and AppHelper.AppInfo
                ' in the error.
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Code ") & 236 & " / " & AppHelper.AppInfo,
                                                        TranslationModule.Translate("Maklumat"),
                                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If

            ' Registers this instance only after both checks, and the FormClosed handler later
            ' sets it back to Nothing.
            ServiceRegistry.SetTransactionReportForm(Me)

            ' The Tag is set before the bind because BindLookUpFromFile reads its source name from
            ' the Tag, here "TransactionType", with "Key" as value and "Description" as text.
            Me.TransactionKindLookUp.Tag = "TransactionType"
            GridHelper.BindLookUpFromFile(Me.TransactionKindLookUp, CStr(Me.TransactionKindLookUp.Tag), "Key", "Description", String.Empty, False, 12)

            ' The table returned here feeds the acquirer lookup; its "id" column is what
            ' SearchButton_Click later reads with GetColumnValue.
            Dim tblAcq As DataTable = PaymentGateway2.GetSingleAsync()
            GridHelper.BindLookUpTable(Me.MerchantLookUp, tblAcq, "Select Acquire", "Name", "id", False, 12)

            ' Preselects the kind given to the constructor; its value then chooses the branch in
            ' SearchButton_Click.
            Me.TransactionKindLookUp.EditValue = _loadType

            ' Setting both dates raises EditValueChanged, which fills the weekday labels next to
            ' each editor.
            FromDateEdit.DateTime = Today
            ToDateEdit.DateTime = Today

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Maklumat"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs even after an error, so the form's text is translated whatever happened above.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' No search starts until an acquirer is chosen. Kinds 1, 6 and 4 go to LoadReport,
    ''' LoadDetailedReport and LoadTransactionList; kind 5 hands only the From date to
    ''' BootstrapHelper; any other kind does nothing.
    ''' </summary>
    Private Sub SearchButton_Click(sender As Object, e As EventArgs) Handles SearchButton.Click
        Try
            ' The acquirer check runs for every kind, kind 5 included, even though kind 5 never
            ' uses the acquirer.
            If Not GridHelper.ValidateLookUpEdit(Me.MerchantLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show("Please Select Acquire", "Maklumat", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' The button is turned off while a search starts and turned back on in Finally below.
            Me.SearchButton.Enabled = False

            Dim strSelectDate As String
            ' The loaders are Async Sub, so this handler does not wait for them: control comes
            ' back here at their first Await, and errors raised after that point are caught by
            ' their own Catch blocks, not by the one here.
            If TransactionKindLookUp.EditValue = 1 Then
                ' The range runs from midnight of the From day to midnight of the day after the To
                ' day, so the whole To day is included. With From on the 5th and To on the 7th,
                ' the text runs from the 5th at 00:00:00 to the 8th at 00:00:00. The time part is
                ' fixed text in the format, not taken from the editors.
                strSelectDate = "Date_Between " & Format(FromDateEdit.DateTime, "yyyy-MM-dd 00:00:00") & " And " & Format(ToDateEdit.DateTime.AddDays(1), "yyyy-MM-dd 00:00:00")
                ' The first argument is what GetListAsync returns for the chosen kind; it arrives
                ' in LoadReport's first parameter. The range string arrives as the third
                ' parameter, dtDate.
                LoadReport(PaymentGateway2.GetListAsync(CInt(Me.TransactionKindLookUp.EditValue)), CStr(Me.MerchantLookUp.GetColumnValue("id")), strSelectDate)

            ElseIf TransactionKindLookUp.EditValue = 6 Then
                strSelectDate = "Date_Between " & Format(FromDateEdit.DateTime, "yyyy-MM-dd 00:00:00") & " And " & Format(ToDateEdit.DateTime.AddDays(1), "yyyy-MM-dd 00:00:00")
                ' Same range and arguments as kind 1, but the detailed loader fetches through the
                ' ByKey and ById calls.
                LoadDetailedReport(PaymentGateway2.GetListAsync(CInt(Me.TransactionKindLookUp.EditValue)), CStr(Me.MerchantLookUp.GetColumnValue("id")), strSelectDate)

            ElseIf TransactionKindLookUp.EditValue = 4 Then
                strSelectDate = "Date_Between " & Format(FromDateEdit.DateTime, "yyyy-MM-dd 00:00:00") & " And " & Format(ToDateEdit.DateTime.AddDays(1), "yyyy-MM-dd 00:00:00")
                ' Kind 4 reads nested transaction lists, so it can give several rows for one
                ' entry.
                LoadTransactionList(PaymentGateway2.GetListAsync(CInt(Me.TransactionKindLookUp.EditValue)), CStr(Me.MerchantLookUp.GetColumnValue("id")), strSelectDate)

            ElseIf TransactionKindLookUp.EditValue = 5 Then
                ' Kind 5 sends only the From date, with no time and no end date, and no acquirer
                ' id.
                strSelectDate = "Date_Between " & Format(FromDateEdit.DateTime, "yyyy-MM-dd")
                BootstrapHelper.OpenTransactionForm(strSelectDate)

            End If

        Catch ex As Exception
            ' The alert closes itself after 10000 ms.
            GridHelper.ShowTimedAlert("Error: " & ex.Message.ToString, 10000)
        Finally
            Me.SearchButton.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Fetches summaries and then transaction records for the range, joins each summary to its
    ''' record by id, and shows the result in a grid window. A Nothing from either fetch is reported
    ''' as a timeout, and nothing is shown.
    ''' </summary>
    Private Async Sub LoadReport(ByVal strSelectDate As String, ByVal intAcquir As String, ByVal dtDate As String)

        ' The button is turned off again here because SearchButton_Click turns it back on once
        ' this method reaches its first Await; the Finally below turns it on again when loading
        ' ends.
        Me.SearchButton.Enabled = False

        Dim tblData As DataTable
        Try
            ' An empty range string ends the method at once; Finally still closes the splash
            ' screen and turns the button back on.
            If dtDate = String.Empty Then Return

            ' Summaries are fetched first; the transaction fetch below runs only if this one
            ' returned a list.
            Dim summaries As List(Of PaymentGateway2.ResultItem) = Await PaymentGateway2.GetSummaryListAsync(strSelectDate, intAcquir, dtDate)

            If summaries Is Nothing Then
                GridHelper.ShowTimedAlert("Take Too Long Time To Get Data From Payment Centre. Please Manual Import From Website", 10000)
                Return
            End If

            Dim transactions As List(Of PaymentGateway2.TransactionResult) = Await PaymentGateway2.GetRecordListAsync(strSelectDate, intAcquir, dtDate)

            If transactions Is Nothing Then
                GridHelper.ShowTimedAlert("Take Too Long Time To Get Transaction Details From Payment Centre. Please Manual Import From Website", 10000)
                Return
            End If

            ' Column names and order match the other two loaders, so the grid window shows one
            ' layout. Here "Code" is an Int column.
            tblData = New DataTable

            DataAccess.AddIntColumn(tblData, "Key", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "Code", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "Status", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "Result", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "Type", -1, False, 0, False)
            DataAccess.AddBoolColumn(tblData, "Void", False, -1, False)
            DataAccess.AddIntColumn(tblData, "Instalments", -1, False, 0, False)
            DataAccess.AddStringColumn(tblData, "AcquirerID", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "CustomerReference", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(tblData, "Currency", -1, False, 0, False)
            DataAccess.AddStringColumn(tblData, "TransactionId", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "InitialTransaction", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "TransactionCode", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "Date_Time", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "Voided_Date_Time", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddBoolColumn(tblData, "Voided", False, -1, False)
            DataAccess.AddStringColumn(tblData, "CardPAN", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "CardHash", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(tblData, "STAN", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "BatchNumber", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "POSEntryMode", -1, False, 0, False)
            DataAccess.AddStringColumn(tblData, "HostResponseCode", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "Acquirer", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "TID", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "MID", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "RRN", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "OriginalRRN", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "AuthCode", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "OriginalAuthCode", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(tblData, "Amount", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "DCCAmount", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "TipAmount", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "CashbackAmount", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "LoyaltyRedemptionAmount", -1, False, 0, False)

            ' The row number fills "Key" and starts at 1 for the first summary.
            Dim rowNumber As Integer = 0
            Dim _tdetail As DataRow
            Dim thisTransaction As PaymentGateway2.TransactionResult

            ' Each summary gives exactly one row, whether or not a matching transaction is found.
            For Each summary As PaymentGateway2.ResultItem In summaries
                rowNumber += 1
                _tdetail = tblData.NewRow
                _tdetail("Key") = rowNumber
                _tdetail("Code") = summary.id
                _tdetail("Status") = summary.Status
                _tdetail("Result") = summary.Result
                _tdetail("Type") = summary.TxnType
                _tdetail("Void") = summary.Void
                _tdetail("Currency") = summary.CurrencyCode
                _tdetail("Instalments") = summary.Instalments
                _tdetail("CustomerReference") = summary.CustomerReference
                _tdetail("AcquirerID") = summary.Terminal
                _tdetail("TransactionId") = summary.TransactionId
                _tdetail("InitialTransaction") = summary.InitialTransaction

                ' Matches the summary's Transaction field against each record's id.
                thisTransaction = GetTransactionById(transactions, summary.Transaction)
                ' With no match, every transaction column in this row keeps the default its Add
                ' call gave it.
                If thisTransaction IsNot Nothing Then
                    _tdetail("TransactionCode") = thisTransaction.id
                    _tdetail("Date_Time") = thisTransaction.Timestamp
                    _tdetail("Voided_Date_Time") = thisTransaction.VoidTimestamp
                    _tdetail("Voided") = thisTransaction.Voided
                    _tdetail("CardPAN") = thisTransaction.CardPAN
                    _tdetail("CardHash") = thisTransaction.CardHash
                    _tdetail("STAN") = thisTransaction.STAN
                    _tdetail("BatchNumber") = thisTransaction.BatchNumber
                    _tdetail("POSEntryMode") = thisTransaction.PosEntryMode
                    _tdetail("HostResponseCode") = thisTransaction.HostResponseCode
                    _tdetail("Acquirer") = thisTransaction.Acquirer
                    _tdetail("TID") = thisTransaction.TID
                    _tdetail("MID") = thisTransaction.MID
                    _tdetail("RRN") = thisTransaction.RRN
                    _tdetail("OriginalRRN") = thisTransaction.OriginalRRN
                    _tdetail("AuthCode") = thisTransaction.AuthCode
                    _tdetail("OriginalAuthCode") = thisTransaction.OriginalAuthCode
                    _tdetail("Amount") = thisTransaction.Amount
                    ' These four amount fields go through ParseIntOrZero before being stored in
                    ' Int columns, while Amount is assigned as it is.
                    _tdetail("DCCAmount") = AppHelper.ParseIntOrZero(thisTransaction.DccAmount)
                    _tdetail("TipAmount") = AppHelper.ParseIntOrZero(thisTransaction.TipAmount)
                    _tdetail("CashbackAmount") = AppHelper.ParseIntOrZero(thisTransaction.CashbackAmount)
                    _tdetail("LoyaltyRedemptionAmount") = AppHelper.ParseIntOrZero(thisTransaction.LoyaltyRedemptionAmount)
                End If

                tblData.Rows.Add(_tdetail)
            Next

            ' A new grid window is built only when ActivateOwnedForm returns False, meaning no
            ' owned DataGridForm23 is open. When one is open it is brought forward, and the table
            ' built above is not shown in a new window.
            If FormLauncher.ActivateOwnedForm(Me, "DataGridForm23") = False Then
                Dim gridForm As New DataGridForm23(String.Empty, "Transactions", 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, tblData)

                ' Owning the window ties it to this form, so ActivateOwnedForm can find it on the
                ' next search.
                Me.AddOwnedForm(gridForm)

                gridForm.Show()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error On Get Data " & ex.Message.ToString, 10000)

        Finally
            ' Closes any splash screen and turns the button back on, on success, early Return or
            ' error alike.
            SplashScreenManager.CloseForm(False)
            Me.SearchButton.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Works like LoadReport but fetches with GetSummaryListByKeyAsync and GetRecordListByIdAsync.
    ''' It also stores Code as a string and parses Instalments and POSEntryMode before storing them.
    ''' </summary>
    Private Async Sub LoadDetailedReport(ByVal strSelectDate As String, ByVal intAcquir As String, ByVal dtDate As String)

        Me.SearchButton.Enabled = False

        Dim tblData As DataTable
        Try
            ' An empty range string ends the method before any fetch.
            If dtDate = String.Empty Then Return

            Dim summaries As List(Of PaymentGateway2.ResultItem) = Await PaymentGateway2.GetSummaryListByKeyAsync(strSelectDate, intAcquir, dtDate)

            If summaries Is Nothing Then
                GridHelper.ShowTimedAlert("Take Too Long Time To Get Data From Payment Centre. Please Manual Import From Website", 10000)
                Return
            End If

            Dim transactions As List(Of PaymentGateway2.TransactionResult) = Await PaymentGateway2.GetRecordListByIdAsync(strSelectDate, intAcquir, dtDate)

            If transactions Is Nothing Then
                GridHelper.ShowTimedAlert("Take Too Long Time To Get Transaction Details From Payment Centre. Please Manual Import From Website", 10000)
                Return
            End If

            tblData = New DataTable

            DataAccess.AddIntColumn(tblData, "Key", -1, False, 0, False)
            ' Unlike the other loaders, "Code" is a string column here, so summary.id is stored as
            ' text.
            DataAccess.AddStringColumn(tblData, "Code", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(tblData, "Status", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "Result", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "Type", -1, False, 0, False)
            DataAccess.AddBoolColumn(tblData, "Void", False, -1, False)
            ' Instalments and POSEntryMode take True as their last argument here, while the other
            ' two loaders pass False for these columns.
            DataAccess.AddIntColumn(tblData, "Instalments", -1, False, 0, True)
            DataAccess.AddStringColumn(tblData, "AcquirerID", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "CustomerReference", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(tblData, "Currency", -1, False, 0, False)
            DataAccess.AddStringColumn(tblData, "TransactionId", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "InitialTransaction", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "TransactionCode", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "Date_Time", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "Voided_Date_Time", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddBoolColumn(tblData, "Voided", False, -1, False)
            DataAccess.AddStringColumn(tblData, "CardPAN", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "CardHash", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(tblData, "STAN", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "BatchNumber", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "POSEntryMode", -1, False, 0, True)
            DataAccess.AddStringColumn(tblData, "HostResponseCode", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "Acquirer", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "TID", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "MID", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "RRN", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "OriginalRRN", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "AuthCode", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "OriginalAuthCode", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(tblData, "Amount", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "DCCAmount", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "TipAmount", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "CashbackAmount", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "LoyaltyRedemptionAmount", -1, False, 0, False)

            Dim rowNumber As Integer = 0
            Dim _tdetail As DataRow
            Dim thisTransaction As PaymentGateway2.TransactionResult

            For Each summary As PaymentGateway2.ResultItem In summaries
                rowNumber += 1
                _tdetail = tblData.NewRow
                _tdetail("Key") = rowNumber
                _tdetail("Code") = summary.id
                _tdetail("Status") = summary.Status
                _tdetail("Result") = summary.Result
                _tdetail("Type") = summary.TxnType
                _tdetail("Void") = summary.Void
                _tdetail("Currency") = summary.CurrencyCode
                ' Instalments is parsed here; LoadReport and LoadTransactionList store it as it
                ' comes.
                _tdetail("Instalments") = AppHelper.ParseIntOrZero(summary.Instalments)
                _tdetail("CustomerReference") = summary.CustomerReference
                _tdetail("AcquirerID") = summary.Terminal
                _tdetail("TransactionId") = summary.TransactionId
                _tdetail("InitialTransaction") = summary.InitialTransaction

                ' Same linear id match as LoadReport; a summary with no matching record still
                ' gives a row with only the summary columns set.
                thisTransaction = GetTransactionById(transactions, summary.Transaction)
                If thisTransaction IsNot Nothing Then
                    _tdetail("TransactionCode") = thisTransaction.id
                    _tdetail("Date_Time") = thisTransaction.Timestamp
                    _tdetail("Voided_Date_Time") = thisTransaction.VoidTimestamp
                    _tdetail("Voided") = thisTransaction.Voided
                    _tdetail("CardPAN") = thisTransaction.CardPAN
                    _tdetail("CardHash") = thisTransaction.CardHash
                    _tdetail("STAN") = thisTransaction.STAN
                    _tdetail("BatchNumber") = thisTransaction.BatchNumber
                    ' PosEntryMode is parsed here; LoadReport and LoadTransactionList store it as
                    ' it comes.
                    _tdetail("POSEntryMode") = AppHelper.ParseIntOrZero(thisTransaction.PosEntryMode)
                    _tdetail("HostResponseCode") = thisTransaction.HostResponseCode
                    _tdetail("Acquirer") = thisTransaction.Acquirer
                    _tdetail("TID") = thisTransaction.TID
                    _tdetail("MID") = thisTransaction.MID
                    _tdetail("RRN") = thisTransaction.RRN
                    _tdetail("OriginalRRN") = thisTransaction.OriginalRRN
                    _tdetail("AuthCode") = thisTransaction.AuthCode
                    _tdetail("OriginalAuthCode") = thisTransaction.OriginalAuthCode
                    _tdetail("Amount") = thisTransaction.Amount
                    _tdetail("DCCAmount") = AppHelper.ParseIntOrZero(thisTransaction.DccAmount)
                    _tdetail("TipAmount") = AppHelper.ParseIntOrZero(thisTransaction.TipAmount)
                    _tdetail("CashbackAmount") = AppHelper.ParseIntOrZero(thisTransaction.CashbackAmount)
                    _tdetail("LoyaltyRedemptionAmount") = AppHelper.ParseIntOrZero(thisTransaction.LoyaltyRedemptionAmount)
                End If

                tblData.Rows.Add(_tdetail)
            Next

            ' Same reuse rule as LoadReport: an open owned grid window is brought forward instead
            ' of a new one being built.
            If FormLauncher.ActivateOwnedForm(Me, "DataGridForm23") = False Then
                Dim gridForm As New DataGridForm23(String.Empty, "Transactions", 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, tblData)

                Me.AddOwnedForm(gridForm)

                gridForm.Show()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error On Get Data " & ex.Message.ToString, 10000)

        Finally
            ' Runs on every exit path, including the early Returns above.
            SplashScreenManager.CloseForm(False)
            Me.SearchButton.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Takes a single fetch of entries, each carrying its own list of card transactions, and
    ''' flattens them into one row per card transaction. No second fetch and no id join are needed.
    ''' </summary>
    Private Async Sub LoadTransactionList(ByVal strSelectDate As String, ByVal intAcquir As String, ByVal dtDate As String)
        Me.SearchButton.Enabled = False

        Dim tblData As DataTable
        Try
            ' An empty range string ends the method before the fetch.
            If dtDate = String.Empty Then Return

            ' One call returns the entries together with their nested card transactions.
            Dim dec As List(Of TransactionModels.TransactionDetail) = Await PaymentGateway2.GetEntryListAsync(strSelectDate, intAcquir, dtDate)

            If dec Is Nothing Then
                GridHelper.ShowTimedAlert("Take Too Long Time To Get Data From Payment Centre. Please Manual Import From Website", 10000)
                Return
            End If

            tblData = New DataTable

            DataAccess.AddIntColumn(tblData, "Key", -1, False, 0, False)
            ' "Code" is added with AddColumnWithIdType here, not as the Int or string column used
            ' by the other loaders.
            DataAccess.AddColumnWithIdType(tblData, "Code", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "Status", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "Result", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "Type", -1, False, 0, False)
            DataAccess.AddBoolColumn(tblData, "Void", False, -1, False)
            DataAccess.AddIntColumn(tblData, "Instalments", -1, False, 0, False)
            DataAccess.AddStringColumn(tblData, "AcquirerID", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "CustomerReference", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(tblData, "Currency", -1, False, 0, False)
            DataAccess.AddStringColumn(tblData, "TransactionId", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "InitialTransaction", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "TransactionCode", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "Date_Time", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "Voided_Date_Time", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddBoolColumn(tblData, "Voided", False, -1, False)
            DataAccess.AddStringColumn(tblData, "CardPAN", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "CardHash", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(tblData, "STAN", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "BatchNumber", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "POSEntryMode", -1, False, 0, False)
            DataAccess.AddStringColumn(tblData, "HostResponseCode", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "Acquirer", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "TID", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "MID", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "RRN", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "OriginalRRN", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "AuthCode", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(tblData, "OriginalAuthCode", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(tblData, "Amount", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "DCCAmount", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "TipAmount", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "CashbackAmount", -1, False, 0, False)
            DataAccess.AddIntColumn(tblData, "LoyaltyRedemptionAmount", -1, False, 0, False)

            ' "Key" counts card transactions, not entries. Two entries with 3 and 2 transactions
            ' give Keys 1 to 5.
            Dim rowNumber As Integer = 0
            Dim _tdetail As DataRow

            ' An entry whose nested list is empty gives no rows at all.
            For Each detail As TransactionModels.TransactionDetail In dec
                ' The entry's own fields are copied into every one of its card transaction rows,
                ' so an entry with 3 transactions shows its Status, Type and the rest 3 times.
                For Each Txn As TransactionModels.CardTransaction In detail.TransactionList.Transaction
                    rowNumber += 1
                    _tdetail = tblData.NewRow
                    _tdetail("Key") = rowNumber
                    _tdetail("Code") = detail.id
                    _tdetail("Status") = detail.Status
                    _tdetail("Result") = detail.Result
                    _tdetail("Type") = detail.TxnType
                    _tdetail("Void") = detail.Void
                    _tdetail("Currency") = detail.CurrencyCode
                    _tdetail("Instalments") = detail.Instalments
                    _tdetail("CustomerReference") = detail.CustomerReference
                    _tdetail("AcquirerID") = detail.Terminal
                    _tdetail("TransactionId") = detail.TransactionId
                    _tdetail("InitialTransaction") = detail.InitialTransaction
                    _tdetail("TransactionCode") = Txn.id
                    _tdetail("Date_Time") = Txn.Timestamp
                    _tdetail("Voided_Date_Time") = Txn.VoidTimestamp
                    _tdetail("Voided") = Txn.Voided
                    _tdetail("CardPAN") = Txn.CardPAN
                    _tdetail("CardHash") = Txn.CardHash
                    _tdetail("STAN") = Txn.STAN
                    _tdetail("BatchNumber") = Txn.BatchNumber
                    _tdetail("POSEntryMode") = Txn.PosEntryMode
                    _tdetail("HostResponseCode") = Txn.HostResponseCode
                    _tdetail("Acquirer") = Txn.Acquirer
                    _tdetail("TID") = Txn.TID
                    _tdetail("MID") = Txn.MID
                    _tdetail("RRN") = Txn.RRN
                    _tdetail("OriginalRRN") = Txn.OriginalRRN
                    _tdetail("AuthCode") = Txn.AuthCode
                    _tdetail("OriginalAuthCode") = Txn.OriginalAuthCode
                    _tdetail("Amount") = Txn.Amount
                    ' Like the other loaders, the four extra amounts are parsed before storing,
                    ' while Amount is assigned as it is.
                    _tdetail("DCCAmount") = AppHelper.ParseIntOrZero(Txn.DccAmount)
                    _tdetail("TipAmount") = AppHelper.ParseIntOrZero(Txn.TipAmount)
                    _tdetail("CashbackAmount") = AppHelper.ParseIntOrZero(Txn.CashbackAmount)
                    _tdetail("LoyaltyRedemptionAmount") = AppHelper.ParseIntOrZero(Txn.LoyaltyRedemptionAmount)

                    tblData.Rows.Add(_tdetail)
                Next
            Next

            ' An already open owned grid window is brought forward; only when none is open is a
            ' new one built with this table.
            If FormLauncher.ActivateOwnedForm(Me, "DataGridForm23") = False Then
                Dim gridForm As New DataGridForm23(String.Empty, "Transactions", 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, Nothing, Nothing, Nothing, Nothing, tblData)

                Me.AddOwnedForm(gridForm)

                gridForm.Show()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error On Get Data " & ex.Message.ToString, 10000)

        Finally
            ' Closes any splash screen and turns the button back on whatever the outcome.
            SplashScreenManager.CloseForm(False)
            Me.SearchButton.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Linear search that returns the first record whose id equals the given id, or Nothing if none
    ''' matches. Each loader calls it once per summary, so the total work grows with summaries times
    ''' records.
    ''' </summary>
    Private Function GetTransactionById(transactions As List(Of PaymentGateway2.TransactionResult), id As String) As PaymentGateway2.TransactionResult
        Try
            For Each transaction As PaymentGateway2.TransactionResult In transactions
                If transaction.id = id Then
                    Return transaction
                End If
            Next

            Return Nothing

        Catch ex As Exception
            ' Any error during the scan shows an alert and returns Nothing, so the caller still
            ' adds the row with only the summary columns set.
            GridHelper.ShowTimedAlert("Error get MPC Data " & ex.Message.ToString, 10000)
            Return Nothing
        End Try

    End Function

    Private Sub FromPreviousDayButton_Click(sender As Object, e As EventArgs) Handles FromPreviousDayButton.Click
        ' Taking .Date first drops any time part before stepping back one day.
        FromDateEdit.DateTime = FromDateEdit.DateTime.Date.AddDays(-1).Date
    End Sub

    Private Sub FromNextDayButton_Click(sender As Object, e As EventArgs) Handles FromNextDayButton.Click
        ' Moves the From date one day forward, also with the time part dropped.
        FromDateEdit.DateTime = FromDateEdit.DateTime.Date.AddDays(+1).Date
    End Sub

    Private Sub SearchFromButton_Click(sender As Object, e As EventArgs) Handles SearchFromButton.Click
        ' Opens AppHelper's editor form with the From editor's current text, and passes
        ' FromDateEdit as the last argument.
        AppHelper.OpenEditorForm(Nothing, FromDateEdit.Text, False, Nothing, True, True, 0, False, FromDateEdit)
    End Sub

    Private Sub SearchToButton_Click(sender As Object, e As EventArgs) Handles SearchToButton.Click
        ' Same as the From button but passes ToDateEdit.
        AppHelper.OpenEditorForm(Nothing, ToDateEdit.Text, False, Nothing, True, True, 0, False, ToDateEdit)
    End Sub

    Private Sub ToPreviousDayButton_Click(sender As Object, e As EventArgs) Handles ToPreviousDayButton.Click
        ' Moves the To date one day back, with the time part dropped.
        ToDateEdit.DateTime = ToDateEdit.DateTime.Date.AddDays(-1).Date
    End Sub

    Private Sub ToNextDayButton_Click(sender As Object, e As EventArgs) Handles ToNextDayButton.Click
        ' Moves the To date one day forward, with the time part dropped.
        ToDateEdit.DateTime = ToDateEdit.DateTime.Date.AddDays(+1).Date
    End Sub

    Private Sub TransactionReportForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F9 shows the feature code, 236, that FillDate checks. The form only gets this event when
        ' it receives the key itself, for example with KeyPreview set.
        If e.KeyCode = Keys.F9 Then
            XtraMessageBox.Show(TranslationModule.Translate("Code ") & 236, TranslationModule.Translate("Maklumat"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub FromDateEdit_EditValueChanged(sender As Object, e As EventArgs) Handles FromDateEdit.EditValueChanged
        ' Keeps the label next to the From editor showing the weekday of the chosen date; it also
        ' fires when FillDate sets today's date.
        Me.FromDateValueLabel.Text = AppHelper.GetGreekWeekdayName(FromDateEdit.DateTime)
    End Sub

    Private Sub ToDateEdit_EditValueChanged(sender As Object, e As EventArgs) Handles ToDateEdit.EditValueChanged
        ' Same as the From label, for the To editor.
        Me.ToDateValueLabel.Text = AppHelper.GetGreekWeekdayName(ToDateEdit.DateTime)
    End Sub

    Private Sub CopyDateButton_Click(sender As Object, e As EventArgs) Handles CopyDateButton.Click
        ' Copying From into To makes a one-day range. With both on the 5th, the range string runs
        ' from the 5th at 00:00:00 to the 6th at 00:00:00.
        Me.ToDateEdit.DateTime = Me.FromDateEdit.DateTime
    End Sub

End Class
