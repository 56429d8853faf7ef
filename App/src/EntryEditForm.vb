' Records a payment against one supplier's invoice. Load binds the three account lookups first,
' because the next-number query reads the restored CustomerLookUp value. It then reads the
' supplier's account codes, invoice id, amount, notes and next voucher number, and disables saving
' when a required value is missing. The amount and adjustment editors keep their sum in
' ResultEdit, and validation requires that sum to equal the invoice amount. Saving writes a
' voucher row and its credit lines in one transaction, repoints the supplier's group_supplier row
' at the new voucher, then prints it and refreshes other open forms.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Public Class EntryEditForm
    Dim SuppId As Integer
    ''' <summary>
    ''' Holds group_supplier.supplier_total, which the code treats as an invoice id. load_details
    ''' looks up supplier_invoices by it, and savepayments stores it as inv_id. A value of 0 means
    ''' no invoice and stops the load.
    ''' </summary>
    Dim TotAmt As Integer = 0
    Dim query As String
    Dim SupCode As Integer
    Dim CashId As Integer
    Dim CashGroup As Integer
    Dim CashCode As Integer
    ''' <summary>
    ''' Shared by both reads in load_suppInvoice; each read closes it in its own Finally before the
    ''' next one reuses it.
    ''' </summary>
    Dim suplist_reader As SqlDataReader
    ''' <summary>
    ''' Identity of the voucher row written by the last successful save; SaveButton_Click passes it
    ''' to the print call.
    ''' </summary>
    Dim VocId As Integer

    ''' <summary>
    ''' supplierId keys the SupppForm and group_supplier lookups and the posting-status update after
    ''' saving.
    ''' </summary>
    Sub New(supplierId As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        SuppId = supplierId
    End Sub

    Private Sub EntryEditForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' cmb_values must run first: the next-number query in load_suppInvoice calls
            ' CustomerLookUp.EditValue.ToString, which needs the saved account applied.
            cmb_values()
            load_suppInvoice()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error: " & ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the form is translated even when loading failed.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub load_suppInvoice()
        Try
            DocumentDateEdit.DateTime = CDate(AppHelper.GetTodayShortDate())
            ReceiptNumberEdit.EditValue = AppHelper.GetTimeOfDayText()

            Try
                ' When no row matches, the four codes keep their current values (0 on a fresh
                ' form), so the SupCode check below still stops the load.
                query = "select top 1 * from SupppForm where prefix_name=" & SuppId.ToString
                suplist_reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, query, True)
                If suplist_reader.HasRows Then
                    suplist_reader.Read()
                    SupCode = CInt(suplist_reader("suppcode"))
                    CashId = CInt(suplist_reader("cashgroupid"))
                    CashGroup = CInt(suplist_reader("cashgroup"))
                    CashCode = CInt(suplist_reader("cashcode"))
                End If

            Catch
                ' Any read or cast failure, such as a DBNull column, resets all four codes to 0,
                ' which trips the SupCode check.
                SupCode = 0
                CashId = 0
                CashGroup = 0
                CashCode = 0
            Finally
                If suplist_reader IsNot Nothing Then suplist_reader.Close()
            End Try

            If SupCode = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("There is no account code has been assigned to this supplier."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                SaveButton.Enabled = False
                Exit Sub
            End If
            ' A cashgroup of zero or less stops the form here. Any positive value lets loading
            ' continue.
            If CashGroup <= 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("There is no cash account group has been assigned to this company."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                SaveButton.Enabled = False
                Exit Sub
            End If
            Try
                query = "select top 1 * from group_supplier where group_sn=" & SuppId.ToString
                suplist_reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, query, True)
                If suplist_reader.HasRows Then
                    suplist_reader.Read()
                    TotAmt = CInt(suplist_reader("supplier_total"))
                    ' Rounds away from zero, so a stored 2.125 shows as 2.13 rather than the
                    ' banker's 2.12.
                    SourceAmountEdit.EditValue = Math.Round(suplist_reader("fnamec"), 2, MidpointRounding.AwayFromZero)
                    AmountEdit.EditValue = Convert.ToDecimal(Math.Round(suplist_reader("fnamec"), 2, MidpointRounding.AwayFromZero))
                End If

            Catch
                ' Only the payment amount is reset here; the zero TotAmt stops the load just
                ' below.
                TotAmt = 0

                AmountEdit.EditValue = 0
            Finally
                If suplist_reader IsNot Nothing Then suplist_reader.Close()
            End Try

            If TotAmt = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("There is no Invoice Number assigned to this supplier."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                SaveButton.Enabled = False
                Exit Sub
            End If
            ' Joins name, address and phone with carriage returns; a null part becomes an empty
            ' string instead of nulling the whole text.
            query = " select top 1 isnull(name,'') + char(13) + isnull(address,'') + char(13) + isnull(tel,'') from SupppForm where prefix_name=" & SuppId.ToString & " order by prefix_name"
            NotesMemo.Text = "Supplier: " & DataAccess.QueryStringOnConnection(query, DataAccess.Connection)
            ' Returns max(vat_doc) - 1, or 0 when the account has no rows, and 1 is added back. A
            ' max of 7 shows 7; an empty account shows 1. savepayments repeats this calculation
            ' for the stored vocno.
            query = " select isnull(max(detail_accounts.vat_doc)-1,0) as ids from detail_accounts where ac_id=(" & CustomerLookUp.EditValue.ToString & ")"
            NextNumberLabel.Text = CStr(DataAccess.QueryIntOnConnection(query, DataAccess.Connection, 30) + 1)
            ' ResultEdit is refreshed from the loaded amount before load_details, which reads
            ' AmountEdit for the closing balance.
            SetNetAmt()
            load_details()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub cmb_values()
        Try
            ' The query is kept in Tag and then handed to the binder.
            CustomerLookUp.Tag = " select ac_id, " & DataAccess.FormatLabelText("ac_name", String.Empty, False) & " as ac_name from ac_accounts order by ac_name "
            GridHelper.BindLookUpFromFile(CustomerLookUp, CStr(CustomerLookUp.Tag), "ac_id", "ac_name", String.Empty, False, 12)
            GridHelper.ApplySavedLookUpValue(CustomerLookUp, "supplier_payment_account")

            ' ItemLookUp and AdjustmentLookUp are bound to the same account list.
            ItemLookUp.Tag = " select distinct  " & DataAccess.FormatLabelText("ac_accounts.ac_name", String.Empty, False) & "  as name,ac_accounts.ac_code as code,ac_accounts.ac_id  from ac_accounts left join ac_groupcash on ac_groupcash.ac_id=ac_accounts.ac_id where ac_accounts.ac_group=131 order by name "
            GridHelper.BindLookUpFromFile(ItemLookUp, CStr(ItemLookUp.Tag), "ac_id", "name", String.Empty, False, 12)
            GridHelper.ApplySavedLookUpValue(ItemLookUp, "supplier_payment_cash")

            AdjustmentLookUp.Tag = " select distinct  " & DataAccess.FormatLabelText("ac_accounts.ac_name", String.Empty, False) & "  as name,ac_accounts.ac_code as code,ac_accounts.ac_id  from ac_accounts left join ac_groupcash on ac_groupcash.ac_id=ac_accounts.ac_id where ac_accounts.ac_group=131 order by name "
            GridHelper.BindLookUpFromFile(AdjustmentLookUp, CStr(AdjustmentLookUp.Tag), "ac_id", "name", String.Empty, False, 12)
            ' Starts with no adjustment account. Whether one is chosen decides the two adjustment
            ' checks in Validate_form and whether savepayments writes a second credit row.
            AdjustmentLookUp.EditValue = DBNull.Value
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub load_details()
        Dim details_reader As SqlDataReader = Nothing
        Try
            ' load_suppInvoice only reaches here with a nonzero TotAmt, so the Else branch covers
            ' negative values.
            If TotAmt > 0 Then
                query = "select " & DataAccess.BuildQualifiedPath("inv_no", "''") & " as inv_no, " & DataAccess.BuildQualifiedPath("inv_id", "0") & " as inv_id, " & DataAccess.BuildQualifiedPath("inv_total", "0") & " as inv_total, " & DataAccess.BuildQualifiedPath("inv_code", "''") & " as inv_code, " & DataAccess.BuildQualifiedPath("cash_ac_id", "0") & " as cash_ac_id, " & DataAccess.BuildQualifiedPath("inv_period", "''") & " as inv_period, " & DataAccess.BuildQualifiedPath("inv_address", "''") & " as inv_address, " & DataAccess.BuildQualifiedPath("inv_desc", "''") & " as inv_desc, " & DataAccess.BuildQualifiedPath("curr_rate", "''") & " as curr_rate, " & DataAccess.BuildQualifiedPath("inv_note", "''") & " as inv_note from supplier_invoices where inv_id=(" & TotAmt.ToString & ")"
                details_reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, query, True)
                If details_reader.HasRows Then
                    details_reader.Read()
                    Try
                        ReferenceEdit.Text = CStr(details_reader("inv_no"))
                        CodeEdit.Text = CStr(details_reader("inv_code"))
                        PeriodEndEdit.Text = CStr(details_reader("inv_period"))
                        AddressEdit.Text = CStr(details_reader("inv_address"))
                        DescriptionEdit.Text = CStr(details_reader("inv_desc"))
                        TotalEdit.Text = CStr(details_reader("curr_rate"))
                        ' The invoice id lives in CodeEdit.Tag; the other branches set it to "0".
                        CodeEdit.Tag = details_reader("inv_id")
                        ItemLookUp.EditValue = details_reader("cash_ac_id")
                        OpeningBalanceEdit.EditValue = details_reader("inv_total")
                        ' When the invoice's cash account is not a valid choice in the lookup, the
                        ' saved payment-cash setting is used instead.
                        If Not GridHelper.ValidateLookUpEdit(ItemLookUp, String.Empty, False, False) Then GridHelper.ApplySavedLookUpValue(ItemLookUp, "supplier_payment_cash")
                    Catch
                        GridHelper.ShowTimedAlert(TranslationModule.Translate("Error loading invoice details"), 10000)
                    End Try
                Else
                    ReferenceEdit.Text = String.Empty
                    CodeEdit.Text = String.Empty
                    PeriodEndEdit.Text = String.Empty
                    AddressEdit.Text = String.Empty
                    DescriptionEdit.Text = String.Empty
                    TotalEdit.Text = String.Empty
                    CodeEdit.Tag = "0"
                    XtraMessageBox.Show(TranslationModule.Translate("There is no invoice details found for this supplier."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Leaving here still runs the Finally, which closes the reader and computes
                    ' the closing balance.
                    Exit Sub
                End If
                details_reader.Close()
                details_reader = Nothing
            Else
                CodeEdit.Text = String.Empty
                PeriodEndEdit.Text = String.Empty
                AddressEdit.Text = String.Empty
                DescriptionEdit.Text = String.Empty
                TotalEdit.Text = String.Empty
                CodeEdit.Tag = "0"
                OpeningBalanceEdit.EditValue = 0.0
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        Finally

            ' Runs on every path, including errors. An opening balance of 500 and an amount of
            ' 120.50 give 379.50.
            ClosingBalanceEdit.EditValue = OpeningBalanceEdit.EditValue - AmountEdit.EditValue
            If details_reader IsNot Nothing Then details_reader.Close()


        End Try
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            ' Blocks a second click from starting another save while this one runs; the Finally
            ' re-enables the button on every path.
            SaveButton.Enabled = False
            If savepayments() Then
                PostingService.UpdatePostingStatus(SuppId, 13)
                ' VocId holds the voucher written by the save that just succeeded.
                ReportContext.PrintState.PrintRecord(Me, VocId, False, True, True, True, True)
                If ServiceRegistry.GetDataGridForm3() IsNot Nothing Then
                    ServiceRegistry.GetDataGridForm3().RefreshPreservingFilter(Nothing, Nothing)
                    ' The form closes only when the DataGridForm3 slot exists. The EntryEditorForm3 call below still runs
                    ' after the close.
                    Me.Close()
                End If
                If ServiceRegistry.GetEntryEditorForm3() IsNot Nothing Then
                    ServiceRegistry.GetEntryEditorForm3().SetMode(SuppId)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, showing its message. Any exception also
    ''' returns False, so the save never proceeds on error.
    ''' </summary>
    Private Function Validate_form() As Boolean
        Try
            If Not GridHelper.ValidateLookUpEdit(CustomerLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Please Select Supplier Name"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            If Not GridHelper.ValidateLookUpEdit(ItemLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Please Select Payment Account"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            If AmountEdit.EditValue = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Please add amount for the payment."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' A chosen adjustment account with a zero adjustment amount is rejected, and the next
            ' check rejects a positive amount with no account. Both operands of And are evaluated.
            If GridHelper.ValidateLookUpEdit(AdjustmentLookUp, String.Empty, False, False) And AdjustmentEdit.EditValue = 0 Then
                XtraMessageBox.Show("Please add cash amount you paid or not paying any cash please check cancel it to no.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(AdjustmentLookUp, String.Empty, False, False) And AdjustmentEdit.EditValue > 0 Then
                XtraMessageBox.Show("No Cash payment you selection please cancel it if you are not paying any cash", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' With an invoice amount of 1000, a payment of 800 plus an adjustment of 200 gives
            ' 1000 and passes; 800 plus 150 fails.
            If ResultEdit.EditValue <> SourceAmountEdit.EditValue Then
                XtraMessageBox.Show("Total amount and invoice amount is not match together please check again.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            Return True
        Catch ex As Exception

            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Returns True only after the transaction commits. Every refusal, cancellation or error
    ''' returns False, so SaveButton_Click skips posting and printing.
    ''' </summary>
    Private Function savepayments() As Boolean
        Dim SqlCom As SqlCommand
        Dim SqlConn As SqlConnection
        Dim SqlTran As SqlTransaction
        Dim fileds As String
        Dim values As String
        Dim sup_account As Integer
        Try
            ' While the shared sentinel holds this value, saving is refused before any validation.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(TranslationModule.Translate("this account is Only Read data can not modify and edit"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If Not Validate_form() Then
                Return False
            End If
            ' No and Cancel both abort the save.
            If XtraMessageBox.Show(TranslationModule.Translate("Save data now?"), TranslationModule.Translate("please confirm.."), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> DialogResult.Yes Then Return False
            SqlConn = New System.Data.SqlClient.SqlConnection(DataAccess.ConnectionString)
            SqlCom = New System.Data.SqlClient.SqlCommand
            If SqlConn.State = ConnectionState.Closed Then SqlConn.Open()
            ' Every statement below shares this transaction, so a failure in any of them rolls all
            ' of them back.
            SqlTran = SqlConn.BeginTransaction
            SqlCom.Connection = SqlConn
            SqlCom.Transaction = SqlTran
            Try
                Dim priSupAccount As String = String.Empty
                sup_account = 0
                query = " select isnull(max(detail_accounts.vat_doc)-1,0) as ids from detail_accounts where ac_id=(" & CustomerLookUp.EditValue.ToString & ")"
                SqlCom.CommandText = query
                sup_account = CInt(SqlCom.ExecuteScalar())
                sup_account += 1
                query = " select top 1  isnull(detail_accounts.acc_subcode,'none') as ss from detail_accounts where ac_id=(" & CustomerLookUp.EditValue.ToString & ")"
                SqlCom.CommandText = query
                ' ExecuteScalar yields Nothing when the account has no rows; the If below turns
                ' that into an empty string. A null column instead gives 'none'.
                priSupAccount = CStr(SqlCom.ExecuteScalar())
                fileds = "Insert into detail_accounts (inv_id, ac_id, vocdate, doc_no, acc_subcode, vocno, voctype"
                SqlCom.Parameters.AddWithValue("@doc_no", ReceiptNumberEdit.Text)
                SqlCom.Parameters.AddWithValue("@acc_subcode", If(priSupAccount, String.Empty))
                ' Value order follows the column list: invoice id, customer account, date, the two
                ' parameters, voucher number and voctype 1. The notes text and the column name rem
                ' then go to AppendFieldToLists together with both lists.
                values = TotAmt.ToString & "," & CustomerLookUp.EditValue.ToString & "," & AppHelper.QuoteWithSuffix(DocumentDateEdit.Text, String.Empty) & ",@doc_no,@acc_subcode," & sup_account.ToString & ",1"
                AppHelper.AppendFieldToLists(NotesMemo.Text, "rem", fileds, values, True, False, False)
                query = fileds & ") values (" & values & ")"
                SqlCom.CommandText = query
                SqlCom.ExecuteNonQuery()
                ' The parameters are cleared because the remaining statements embed their values
                ' inline.
                SqlCom.Parameters.Clear()
                SqlCom.CommandText = "SELECT @@IDENTITY"
                ' @@IDENTITY returns the last identity value created on this connection, here the
                ' detail_accounts row just inserted.
                VocId = CInt(SqlCom.ExecuteScalar())

                ' The credit lines and updates are written only when a voucher id came back; the
                ' commit runs either way.
                If VocId > 0 Then
                    fileds = "Insert into ac_accountsdetails (account_id,ac_id, credit"
                    values = VocId.ToString & "," & ItemLookUp.EditValue.ToString & "," & AppHelper.NormalizeDecimalPoint(CStr(AmountEdit.EditValue))
                    query = fileds & ") values (" & values & ")"
                    SqlCom.CommandText = query
                    SqlCom.ExecuteNonQuery()
                    If GridHelper.ValidateLookUpEdit(AdjustmentLookUp, String.Empty, False, False) Then
                        fileds = "Insert into ac_accountsdetails (account_id,ac_id, credit"
                        ' The second credit row is written only when an adjustment account is
                        ' chosen, carrying the adjustment amount.
                        values = VocId.ToString & "," & AdjustmentLookUp.EditValue.ToString & "," & AppHelper.NormalizeDecimalPoint(CStr(AdjustmentEdit.EditValue))
                        query = fileds & ") values (" & values & ")"
                        SqlCom.CommandText = query
                        SqlCom.ExecuteNonQuery()
                    End If
                    ' The new row's ref_voc_id points back to its own tbl_id.
                    query = "update detail_accounts set ref_voc_id= " & VocId.ToString & " where detail_accounts.tbl_id=(" & VocId.ToString & ")"
                    SqlCom.CommandText = query
                    SqlCom.ExecuteNonQuery()
                    ' The next load of this supplier reads this voucher id as TotAmt.
                    query = "update group_supplier set group_supplier.supplier_total= " & VocId.ToString & " where group_supplier.group_sn=" & SuppId.ToString
                    SqlCom.CommandText = query
                    SqlCom.ExecuteNonQuery()
                End If
                SqlTran.Commit()
                ' Runs after the commit, outside the transaction, so its failure cannot undo the
                ' saved voucher.
                SalesReports.ProcessRecordCount(CInt(CustomerLookUp.EditValue))
                GridHelper.ShowWarningNotice(String.Empty)
                Return True

            Catch ex As Exception
                ' Rolls back every statement since BeginTransaction, then the Finally closes the
                ' connection.
                SqlTran.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            Finally
                SqlConn.Close()


            End Try
        Catch ex As Exception
            ' Catches failures outside the inner block, such as the sentinel read, validation or
            ' opening the connection.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' With auto-calculate on, the amount becomes the invoice amount minus the adjustment. That
    ''' change fires AmountEdit_EditValueChanged, which computes the same adjustment, so the pair
    ''' settles.
    ''' </summary>
    Private Sub AdjustmentEdit_EditValueChanged(sender As Object, e As EventArgs) Handles AdjustmentEdit.EditValueChanged
        Try
            If AutoCalculateCheck.Checked Then
                ' An invoice amount of 1000 and an adjustment of 250 give an amount of 750, and
                ' SetNetAmt then shows 1000.
                AmountEdit.EditValue = Convert.ToDecimal(SourceAmountEdit.EditValue) - Convert.ToDecimal(AdjustmentEdit.EditValue)
            End If
            SetNetAmt()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("error" & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the adjustment handler: with auto-calculate on, the adjustment becomes the invoice
    ''' amount minus the typed amount. With it off, the two values are independent and ResultEdit
    ''' may stop matching the invoice amount.
    ''' </summary>
    Private Sub AmountEdit_EditValueChanged(sender As Object, e As EventArgs) Handles AmountEdit.EditValueChanged
        Try
            If AutoCalculateCheck.Checked Then
                AdjustmentEdit.EditValue = Convert.ToDecimal(SourceAmountEdit.EditValue) - Convert.ToDecimal(AmountEdit.EditValue)
            End If
            SetNetAmt()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error:" & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub ViewItemButton_Click(sender As Object, e As EventArgs) Handles ViewItemButton.Click
        If SupCode > 0 Then
            ' Opens the detail grid for the supplier's account code read in load_suppInvoice; 0
            ' means none was found.
            FormLauncher.OpenGridDetail(Me, SupCode, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate("Not account for customer "), 10000)
        End If
    End Sub

    Private Sub ViewCustomerButton_Click(sender As Object, e As EventArgs) Handles ViewCustomerButton.Click
        If CashId > 0 Then
            ' Uses the cashgroupid value read in load_suppInvoice.
            FormLauncher.OpenGridDetail(Me, CashId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate("Not cash account for customer "), 10000)
        End If
    End Sub

    ''' <summary>
    ''' ResultEdit is the amount plus the adjustment, the figure Validate_form compares with the
    ''' invoice amount. Convert.ToDecimal treats Nothing as 0 but throws on DBNull, which shows 0
    ''' and raises an alert.
    ''' </summary>
    Private Sub SetNetAmt()
        Try
            ResultEdit.EditValue = Convert.ToDecimal(AmountEdit.EditValue) + Convert.ToDecimal(AdjustmentEdit.EditValue)
        Catch ex As Exception
            ResultEdit.EditValue = 0
            GridHelper.ShowTimedAlert("Error:" & ex.Message.ToString, 10000)
        End Try

    End Sub

End Class
