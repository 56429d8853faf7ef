' Lets the user record one payment for the earliest order tied to a company's store users, then
' post it in a single database transaction. On load, the lookups are bound first, then
' LoadOrderData finds the order and its line and fills the amounts, and then LoadCustomerDetails
' fills the customer fields. The amount editors keep SumText up to date; saving requires SumText
' to equal DiscountText. SaveButton_Click runs Check_Prepare_Finish_kefalaio, which validates
' through Prepare_Customer, asks for confirmation and writes the header and line rows. The fields
' eOrderNum, eLine, eMain and PCount carry state from loading through to saving.
Imports DevExpress.XtraEditors

Public NotInheritable Class PaymentEditForm
    ''' <summary>
    ''' Company id passed to the constructor; it filters the store users when loading and picks the
    ''' AppStoreUsers row updated on save.
    ''' </summary>
    Dim main_id As Integer
    ''' <summary>
    ''' Order line found for the order; it keys the Orders_Customers lookup and is saved as
    ''' OrderLine. Zero means none was found and blocks saving.
    ''' </summary>
    Dim eLine As Integer
    Dim eCmd As String
    ''' <summary>
    ''' A non-zero value from the load marks the order as already registered. After a successful
    ''' save it holds the new payment id, which keeps SaveButton disabled.
    ''' </summary>
    Dim eOrderNum As Integer
    Dim eMain As Integer
    ''' <summary>
    ''' One reader shared by both queries in LoadOrderData; each query closes it in its Finally
    ''' before the next one reuses it.
    ''' </summary>
    Dim sdrA As SqlClient.SqlDataReader
    ''' <summary>
    ''' Identity of the Orders_Payments row inserted by the last save; zero or less means no line
    ''' rows were written.
    ''' </summary>
    Dim insertedNum As Integer
    ''' <summary>
    ''' Read with the order; when it is above 1, the save also sets Posted=1 on the store-user row.
    ''' </summary>
    Dim PCount As Integer
    Sub New(aCLient As Integer)

        eLine = 0
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        main_id = aCLient

    End Sub
    ''' <summary>
    ''' Lookups are bound before order data because LoadOrderData reads PageLookup.EditValue and
    ''' LoadCustomerDetails validates CustomerLookup. The form is translated in Finally, so this
    ''' happens even when loading fails.
    ''' </summary>
    Private Sub PaymentEditForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadLookups()
            LoadOrderData()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    Private Sub LoadOrderData()
        Try
            ' Defaults the document date to today and the receipt number to the time-of-day text,
            ' both editable before saving.
            DocumentDate.DateTime = CDate(AppHelper.GetTodayShortDate())
            ReceiptNumberText.EditValue = AppHelper.GetTimeOfDayText()

            Try
                ' Takes the lowest OrderNum among announcements whose store user belongs to
                ' company main_id. The xOrderNum column is selected but never read.
                eCmd = "Select Min(OrderNum) As nOrderNum,Max(OrderNum) As xOrderNum from Orders_CommAnnounce Inner Join AppStoreUsers On Orders_CommAnnounce.MagentoId=AppStoreUsers.Id And AppStoreUsers.CompanyId=" & main_id.ToString
                sdrA = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, eCmd, True)
                If sdrA.HasRows = True Then
                    sdrA.Read()
                    eOrderNum = sdrA.Item("nOrderNum")
                    eMain = sdrA.Item("Main")
                    PCount = sdrA.Item("PCount")
                End If
            Catch ex As Exception
                ' On a failed read, both values fall back to Nothing, which is 0 for Integer, so
                ' the checks below treat it as no order.
                eOrderNum = Nothing
                eMain = Nothing
            Finally
                If sdrA IsNot Nothing Then sdrA.Close()
            End Try
            ' Each check below shows a warning, disables SaveButton and ends the load, so the
            ' remaining fields stay at their defaults.
            If eOrderNum = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Δεν βρέθηκε παραγγελία."), TranslationModule.Translate("Προσοχή"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                SaveButton.Enabled = False
                Exit Sub
            End If
            If eMain > 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Η παραγγελία έχει ήδη καταχωρηθεί."), TranslationModule.Translate("Προσοχή"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                SaveButton.Enabled = False
                Exit Sub
            End If
            Try
                eCmd = "Select Line, TransportCost from Orders Where OrderNum=" & eOrderNum.ToString
                sdrA = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, eCmd, True)
                If sdrA.HasRows = True Then
                    sdrA.Read()
                    eLine = sdrA.Item("Line")
                    ' Both the target total (DiscountText) and the editable amount start at
                    ' TransportCost rounded to two places away from zero, for example 12.345
                    ' becomes 12.35. With PaidAmountText at 0, SumText then equals DiscountText.
                    DiscountText.EditValue = Convert.ToDecimal(Math.Round(sdrA.Item("TransportCost"), 2, MidpointRounding.AwayFromZero))
                    TotalAmountText.EditValue = Convert.ToDecimal(Math.Round(sdrA.Item("TransportCost"), 2, MidpointRounding.AwayFromZero))
                End If
            Catch ex As Exception
                eLine = Nothing
                TotalAmountText.EditValue = 0
            Finally
                If sdrA IsNot Nothing Then sdrA.Close()
            End Try
            If eLine = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Δεν βρέθηκαν στοιχεία γραμμής."), TranslationModule.Translate("Προσοχή"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                SaveButton.Enabled = False
                Exit Sub
            End If

            eCmd = "Select Remark from Orders Where (OrderNum=" & eOrderNum.ToString & ")"
            ' The notes start with a translated label followed by the order's Remark. The whole
            ' memo text is later saved as the payment's Remark.
            NotesMemo.Text = TranslationModule.Translate("Σημειώσεις παραγγελίας :") & vbNewLine & DataAccess.QueryStringOnConnection(eCmd, DataAccess.Connection)

            ' Previews the next payment line number for the selected transport company: a maximum
            ' Line of 7 shows 8. The save recomputes this number inside its transaction.
            eCmd = "Select IsNull(Max(Line),0) from Orders_Payments Where (CustId=" & PageLookup.EditValue.ToString & ")"
            DayCountLabel.Text = DataAccess.QueryIntOnConnection(eCmd, DataAccess.Connection, 30) + 1

            UpdateSum()
            LoadCustomerDetails()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("LoadOrderData : " & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub LoadLookups()
        Try
            ' The transport-company lookup reads a shared file, while the two customer lookups
            ' read the same customers file under the app data folder.
            PageLookup.Tag = "Lookups\" & DataAccess.FormatLabelText("TransportCompanies", String.Empty, False) & ".xml"
            GridHelper.BindLookUpFromFile(PageLookup, PageLookup.Tag, "Id", "Descr", String.Empty, False, 12)
            GridHelper.ApplySavedLookUpValue(PageLookup, "PaymentEdit_TransportCompany")
            CustomerLookup.Tag = "Lookups\" & DataAccess.AppDataFolderName & "\" & DataAccess.FormatLabelText("Customers", String.Empty, False) & ".xml"
            GridHelper.BindLookUpFromFile(CustomerLookup, CustomerLookup.Tag, "Id", "Name", String.Empty, False, 12)
            GridHelper.ApplySavedLookUpValue(CustomerLookup, "PaymentEdit_Customer")
            PaymentLookup.Tag = "Lookups\" & DataAccess.AppDataFolderName & "\" & DataAccess.FormatLabelText("Customers", String.Empty, False) & ".xml"
            GridHelper.BindLookUpFromFile(PaymentLookup, PaymentLookup.Tag, "Id", "Name", String.Empty, False, 12)
            ' The second-customer lookup starts empty, so a second payment line is optional and is
            ' written only when the user picks one.
            PaymentLookup.EditValue = DBNull.Value
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub LoadCustomerDetails()
        Try
            If eLine > 0 Then
                ' Each column goes through DataAccess.BuildQualifiedPath with the literal passed
                ' beside it, and the row is selected by the order line found in LoadOrderData.
                eCmd = "Select " & DataAccess.BuildQualifiedPath("Code", "''") & " As Code," & _
                       DataAccess.BuildQualifiedPath("Phone", "0") & " As Phone," & _
                       DataAccess.BuildQualifiedPath("Year", "0") & " As Year," & _
                       DataAccess.BuildQualifiedPath("Address", "''") & " As Address," & _
                       DataAccess.BuildQualifiedPath("CustomerName", "0") & " As CustomerName," & _
                       DataAccess.BuildQualifiedPath("OrderCode", "''") & " As OrderCode," & _
                       DataAccess.BuildQualifiedPath("PhoneId", "''") & " As PhoneId," & _
                       DataAccess.BuildQualifiedPath("CustomerId", "''") & " As CustomerId," & _
                       DataAccess.BuildQualifiedPath("Balance", "''") & " As Balance," & _
                       DataAccess.BuildQualifiedPath("Remark", "''") & " As Remark from Orders_Customers Where (Line=" & eLine.ToString & ")"
                Dim sdrB As SqlClient.SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, eCmd, True)
                Try
                    If sdrB.HasRows Then
                        sdrB.Read()
                        Try
                            CodeText.Text = CStr(sdrB.Item("Code"))
                            PhoneText.Text = CStr(sdrB.Item("Phone"))
                            YearText.Text = CStr(sdrB.Item("Year"))
                            AddressText.Text = CStr(sdrB.Item("Address"))
                            CustomerNameText.Text = CStr(sdrB.Item("CustomerName"))
                            OrderCodeText.Text = CStr(sdrB.Item("OrderCode"))
                            PhoneText.Tag = sdrB.Item("PhoneId")
                            CustomerLookup.EditValue = sdrB.Item("CustomerId")
                            StatusText.EditValue = sdrB.Item("Balance")
                            ' If the customer id stored on the order is not a valid entry in the
                            ' lookup, the last saved customer selection is restored instead.
                            If Not GridHelper.ValidateLookUpEdit(CustomerLookup, String.Empty, False, False) Then GridHelper.ApplySavedLookUpValue(CustomerLookup, "PaymentEdit_Customer")
                        Catch ex As Exception
                            GridHelper.ShowTimedAlert(TranslationModule.Translate("Σφάλμα ανάγνωσης στοιχείων πελάτη."), 10000)
                        End Try
                    Else
                        ' When no customer row exists, the fields are cleared and the method
                        ' exits. Finally still recomputes the balance.
                        CodeText.Text = String.Empty
                        PhoneText.Text = String.Empty
                        YearText.Text = String.Empty
                        AddressText.Text = String.Empty
                        CustomerNameText.Text = String.Empty
                        OrderCodeText.Text = String.Empty
                        PhoneText.Tag = "0"
                        XtraMessageBox.Show(TranslationModule.Translate("Δεν βρέθηκαν στοιχεία πελάτη."), TranslationModule.Translate("Προσοχή"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                Finally
                    If sdrB IsNot Nothing Then sdrB.Close()
                End Try
                sdrB = Nothing
            Else
                PhoneText.Text = String.Empty
                YearText.Text = String.Empty
                AddressText.Text = String.Empty
                CustomerNameText.Text = String.Empty
                OrderCodeText.Text = String.Empty
                PhoneText.Tag = "0"
                StatusText.EditValue = 0.0
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs on every path: the balance is the customer's status value minus the amount
            ' being paid, for example 100 − 40 = 60.
            BalanceText.EditValue = StatusText.EditValue - TotalAmountText.EditValue
        End Try
    End Sub
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            ' The button is disabled to block a second click while saving. Finally re-enables it
            ' unless the payment is saved, as the load refuses a second entry.
            SaveButton.Enabled = False
            If Check_Prepare_Finish_kefalaio() = True Then
                eMain = insertedNum
                ' These follow-up steps run only after the transaction committed. The form closes
                ' only when the grid form exists to be refreshed.
                PostingService.UpdatePostingStatus(main_id, 12)
                ReportContext.PrintState.ParLoadFunction(Me, insertedNum, False, True, True, True, True)
                If ServiceRegistry.GetDataGridForm3() IsNot Nothing Then
                    ServiceRegistry.GetDataGridForm3().RefreshPreservingFilter(Nothing, Nothing)
                    Me.Close()
                End If
                If ServiceRegistry.GetEntryEditorForm3() IsNot Nothing Then ServiceRegistry.GetEntryEditorForm3().SetMode(main_id)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SaveButton.Enabled = (eMain = 0)
        End Try
    End Sub
    ''' <summary>
    ''' Runs each check in turn, warns on the first one that fails and returns False; True only when
    ''' every check passes.
    ''' </summary>
    Private Function Prepare_Customer() As Boolean
        Try
            If GridHelper.ValidateLookUpEdit(PageLookup, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Επιλέξτε εταιρία μεταφορών."), TranslationModule.Translate("Προσοχή"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Prepare_Customer = False
                Exit Function
            End If
            If GridHelper.ValidateLookUpEdit(CustomerLookup, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Επιλέξτε πελάτη."), TranslationModule.Translate("Προσοχή"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Prepare_Customer = False
                Exit Function
            End If
            If TotalAmountText.EditValue = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Το ποσό δεν μπορεί να είναι μηδέν."), TranslationModule.Translate("Προσοχή"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Prepare_Customer = False
                Exit Function
            End If

            ' A second customer and a paid amount must come together: a selected customer with a
            ' zero amount fails, and a positive amount with no customer fails.
            If GridHelper.ValidateLookUpEdit(PaymentLookup, String.Empty, False, False) And PaidAmountText.EditValue = 0 Then
                XtraMessageBox.Show("Συμπληρώστε το ποσό του νέου πελάτη.", "Προσοχή", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Prepare_Customer = False
                Exit Function
            End If
            If (Not GridHelper.ValidateLookUpEdit(PaymentLookup, String.Empty, False, False)) And PaidAmountText.EditValue > 0 Then
                XtraMessageBox.Show("Επιλέξτε νέο πελάτη.", "Προσοχή", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Prepare_Customer = False
                Exit Function
            End If
            ' The two amounts must add up to the order's target. With a target of 50 and an amount
            ' of 30, the paid amount must be 20.
            If SumText.EditValue <> DiscountText.EditValue Then
                XtraMessageBox.Show("Τα σύνολα δεν συμφωνούν.", "Προσοχή", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Prepare_Customer = False
                Exit Function
            End If
            Prepare_Customer = True
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Προσοχή"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Prepare_Customer = False
        End Try
    End Function
    Private Function Check_Prepare_Finish_kefalaio() As Boolean
        Try
            ' Refuses the operation outright whenever MainMenuHelper.SentinelValue equals this
            ' value, before any validation.
            If MainMenuHelper.SentinelValue = 657893 Then
                XtraMessageBox.Show(TranslationModule.Translate("Η λειτουργία δεν επιτρέπεται."), TranslationModule.Translate("Προσοχή"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Check_Prepare_Finish_kefalaio = False
                Exit Function
            End If
            If Prepare_Customer() = False Then
                Check_Prepare_Finish_kefalaio = False
                Exit Function
            End If
            ' Only Yes continues; No and Cancel both abort without writing anything.
            If (XtraMessageBox.Show(TranslationModule.Translate("Να γίνει η καταχώρηση;"), TranslationModule.Translate("Ερώτηση"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> Windows.Forms.DialogResult.Yes) Then
                Check_Prepare_Finish_kefalaio = False
                Exit Function
            End If

            Dim da As SqlClient.SqlCommand
            ' One connection and one command bound to a single transaction, so every insert and
            ' update below commits or rolls back together.
            Dim cmn As New SqlClient.SqlConnection(DataAccess.ConnectionString)
            da = New SqlClient.SqlCommand
            If cmn.State = ConnectionState.Closed Then cmn.Open()
            Dim Inal_3node_InalColums As String
            Dim Inal_3node_values As String
            Dim InalCommTrans As SqlClient.SqlTransaction
            InalCommTrans = cmn.BeginTransaction
            da.Connection = cmn
            da.Transaction = InalCommTrans
            Try
                Dim Inal_Max_Line As Integer
                Dim InalWriteText As String = String.Empty
                Inal_Max_Line = 0
                ' The next line number is read inside the transaction, in the same way as the
                ' preview shown during loading.
                eCmd = "Select IsNull(Max(Line),0) from Orders_Payments Where (CustId=" & PageLookup.EditValue.ToString & ")"
                da.CommandText = eCmd
                Inal_Max_Line = da.ExecuteScalar()
                Inal_Max_Line = Inal_Max_Line + 1

                ' The transport company's accounting center, or an empty string, is stored on the
                ' payment header.
                eCmd = "Select IsNull(AccountingCenter,'') from Customer where (Id=" & PageLookup.EditValue.ToString & ")"
                da.CommandText = eCmd
                InalWriteText = da.ExecuteScalar

                Inal_3node_InalColums = "Insert Into Orders_Payments (OrderLine,CustId,Date,ReceiptNum,AccountingCenter,Line"
                Inal_3node_values = eLine.ToString & "," & PageLookup.EditValue.ToString & "," & AppHelper.QuoteWithSuffix(DocumentDate.Text, String.Empty) & ",@ReceiptNum,@AccountingCenter," & Inal_Max_Line.ToString
                ' Adds the notes as the Remark column to the column list and value list before the
                ' statement is assembled.
                AppHelper.AppendFieldToLists(NotesMemo.Text, "Remark", Inal_3node_InalColums, Inal_3node_values, True, False, False)
                eCmd = Inal_3node_InalColums & ") Values (" & Inal_3node_values & ")"
                da.CommandText = eCmd
                ' The receipt number and accounting center are bound as parameters; the other
                ' values are inlined into the SQL text.
                da.Parameters.AddWithValue("@ReceiptNum", ReceiptNumberText.Text)
                da.Parameters.AddWithValue("@AccountingCenter", InalWriteText)
                da.ExecuteNonQuery()
                ' Clears the parameters so the later statements on the same command carry none
                ' left over.
                da.Parameters.Clear()

                ' Reads back the identity generated by the header insert on this connection and
                ' transaction.
                da.CommandText = "Select @@IDENTITY"
                insertedNum = da.ExecuteScalar()
                If insertedNum > 0 Then
                    Inal_3node_InalColums = "Insert Into Orders_PaymentLines (PaymentId,CustId,Amount"
                    ' The main line charges the selected customer the full amount. The amount text
                    ' passes through AppHelper.NormalizeDecimalPoint before being placed in the
                    ' SQL.
                    Inal_3node_values = insertedNum.ToString & "," & CustomerLookup.EditValue.ToString & "," & AppHelper.NormalizeDecimalPoint(CStr(TotalAmountText.EditValue))
                    eCmd = Inal_3node_InalColums & ") Values (" & Inal_3node_values & ")"
                    da.CommandText = eCmd
                    da.ExecuteNonQuery()

                    If GridHelper.ValidateLookUpEdit(PaymentLookup, String.Empty, False, False) = True Then
                        Inal_3node_InalColums = "Insert Into Orders_PaymentLines (PaymentId,CustId,Amount"
                        Inal_3node_values = insertedNum.ToString & "," & PaymentLookup.EditValue.ToString & "," & AppHelper.NormalizeDecimalPoint(CStr(PaidAmountText.EditValue))
                        eCmd = Inal_3node_InalColums & ") Values (" & Inal_3node_values & ")"
                        da.CommandText = eCmd
                        da.ExecuteNonQuery()
                    End If

                    ' The payment's Code is set equal to its own new Id.
                    eCmd = "Update Orders_Payments Set Code=" & insertedNum.ToString & " Where (Id=" & insertedNum.ToString & ")"
                    da.CommandText = eCmd
                    da.ExecuteNonQuery()

                    Dim akyrosiGr As String = String.Empty
                    If PCount > 1 Then
                        akyrosiGr = ",Posted=1"
                    End If
                    ' Links the company's store-user row to the new payment, and also sets
                    ' Posted=1 when PCount is above 1.
                    eCmd = "Update AppStoreUsers Set PaymentId=" & insertedNum.ToString & akyrosiGr & " Where Id=" & main_id.ToString
                    da.CommandText = eCmd
                    da.ExecuteNonQuery()
                End If
                InalCommTrans.Commit()
                SalesReports.ProcessRecordCount(CInt(PageLookup.EditValue))
                GridHelper.ShowWarningNotice(String.Empty)
                Check_Prepare_Finish_kefalaio = True
            Catch ex As Exception
                ' Any failure in the transaction undoes all the writes, shows the error and
                ' returns False. Finally closes the connection on both paths.
                InalCommTrans.Rollback()
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Προσοχή"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Check_Prepare_Finish_kefalaio = False
            Finally
                cmn.Close()
            End Try
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            Check_Prepare_Finish_kefalaio = False
        End Try
    End Function
    Private Sub UpdateSum()
        Try
            ' The sum is the amount plus the paid amount, for example 30 + 20 = 50. Non-numeric
            ' input resets it to 0.
            SumText.EditValue = Convert.ToDecimal(TotalAmountText.EditValue) + Convert.ToDecimal(PaidAmountText.EditValue)
        Catch ex As Exception
            SumText.EditValue = 0
            GridHelper.ShowTimedAlert("eku_new_tb_Leave : " & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub TotalAmountText_EditValueChanged(sender As Object, e As EventArgs) Handles TotalAmountText.EditValueChanged
        Try
            ' With the discount option checked, the two amounts stay linked to the target:
            ' changing the amount to 30 with a target of 50 sets the paid amount to 20, so the sum
            ' stays 50.
            If ApplyDiscountCheck.Checked Then PaidAmountText.EditValue = Convert.ToDecimal(DiscountText.EditValue) - Convert.ToDecimal(TotalAmountText.EditValue)
            UpdateSum()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("TotalAmountText_EditValueChanged : " & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub PaidAmountText_EditValueChanged(sender As Object, e As EventArgs) Handles PaidAmountText.EditValueChanged
        Try
            If ApplyDiscountCheck.Checked Then TotalAmountText.EditValue = Convert.ToDecimal(DiscountText.EditValue) - Convert.ToDecimal(PaidAmountText.EditValue)
            UpdateSum()
        Catch ex As Exception
            GridHelper.ShowTimedAlert("PaidAmountText_EditValueChanged : " & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        ' Order details can be opened only when loading found an order number.
        If eOrderNum > 0 Then
            FormLauncher.OpenGridDetail(Me, eOrderNum, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
        Else
            GridHelper.ShowTimedAlert(TranslationModule.Translate("Δεν υπάρχει παραγγελία."), 10000)
        End If
    End Sub

End Class
