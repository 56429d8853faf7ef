' Builds one Invoice row and its InvoiceDetail rows from the ticked rows of the GridView passed to
' the constructor, then posts header totals, stock changes, pairing and InvoiceCombine links, all
' inside one database transaction. The Load handler binds the lookups whose values become the
' invoice's EmployeeID, CustomerID, UnitID and TypeID. RunButton_Click runs its guards, then
' ValidateInput, then ProcessAllocation, in that order, because ValidateInput sets otherId and the
' header insert reads it. ProcessAllocation sets branchType and branchCode before its row loop, so
' QueryRate, called once per detail line, knows which argument to give FU_HPPBarang.
' DataAccess.IsDirty chooses between a SqlClient path with named parameters and an OleDb path with
' positional ? markers; both run the same sequence, with a few differences in the summary and
' stock-sync steps.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports System.Data.OleDb

''' <summary>
''' Turns the checked rows of another form's grid into one invoice. Ids worked out in ValidateInput,
''' ProcessAllocation and QueryRate are passed between them through the fields below, not as
''' arguments.
''' </summary>
Public Class AllocationForm
    ''' <summary>
    ''' The view reference itself is kept, so ProcessAllocation reads the rows and their Selected
    ''' flags as they are when Run is pressed, not as they were when the form opened.
    ''' </summary>
    Sub New(ByVal view As GridView)
        InitializeComponent()
        sourceView = view
    End Sub

    ''' <summary>
    ''' EmployeeID of the chosen search-lookup entry. It is set at the start of ProcessAllocation
    ''' and written as the invoice's EmployeeID.
    ''' </summary>
    Dim selectedId As Integer
    ''' <summary>
    ''' Set by ValidateInput to the highest other EmployeeID for the customer and written as
    ''' EmployeeID2, so ValidateInput must run before every submit.
    ''' </summary>
    Dim otherId As Integer
    ''' <summary>
    ''' Identity of the invoice inserted by the latest run; every detail, total update and
    ''' InvoiceCombine row is keyed on it. Because it is a field, it keeps the previous value after
    ''' a run ends.
    ''' </summary>
    Dim invoiceId As Integer = 0
    Dim sourceView As GridView
    ''' <summary>
    ''' String form of one SupplierID from sourceIds, used while the InvoiceCombine rows are
    ''' written.
    ''' </summary>
    Dim combineId As String
    ''' <summary>
    ''' Distinct SupplierID values of the detail rows that were actually inserted. It is cleared at
    ''' the start of each confirmed run, so ids from an earlier invoice are not linked again.
    ''' </summary>
    Dim sourceIds As New List(Of Integer)
    ''' <summary>
    ''' Employee.Off of the selected entry. A value of 0 makes QueryRate pass
    ''' MainMenuHelper.EditionName; any other value makes it pass branchCode.
    ''' </summary>
    Dim branchType As Byte = 0
    ''' <summary>
    ''' Assigned only when branchType is 1, 2 or 3. For any other value it is not reassigned and
    ''' keeps whatever an earlier run left in it.
    ''' </summary>
    Dim branchCode As String

    ''' <summary>
    ''' Puts the current date and time into the pickers and binds each lookup. Each lookup's source
    ''' key is stored in Tag first, because the bind helpers read the key back from Tag. If a step
    ''' fails, the error is shown as a timed alert and the remaining binds are skipped, but Finally
    ''' still translates the form.
    ''' </summary>
    Private Sub AllocationForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        Try
            ' GetTodayShortDate returns text, so CDate parses it with the current culture before
            ' it reaches the picker.
            DatePicker.DateTime = CDate(AppHelper.GetTodayShortDate())
            StartTime.EditValue = AppHelper.GetTimeOfDayText()
            CodeLookUp.Tag = "EmployeeID" & DataAccess.FormatLabelText("DenganGudang", String.Empty, False) & "NOT202"
            GridHelper.BindLookUpFromFile(CodeLookUp, CStr(CodeLookUp.Tag), "DenganGudang", "Departemen Tujuan",
                    String.Empty, False, 12)
            GridLookUpEditKodeSatuan.Tag = "SupplierID" & DataAccess.FormatLabelText("ContactType",
                                                               "Rekanan", False) & "Active202"
            ' This is the only lookup filled as a search lookup from the database. Its popup
            ' columns are set up again in the Popup handler.
            GridHelper.BindSearchLookUpFromDatabase(GridLookUpEditKodeSatuan, GridLookUpEditKodeSatuan.Properties.View,
                    CStr(GridLookUpEditKodeSatuan.Tag), "DenganGudang", "No", "Nama Rekanan",
                    True, True)
            ' The auto-filter row lets the user narrow the list by typing in any column of the
            ' popup.
            GridLookUpEditKodeSatuan.Properties.View.OptionsView.ShowAutoFilterRow = True
            PeriodLookUp.Tag = "InvoiceNo" & DataAccess.FormatLabelText("CustomerID",
                                                          String.Empty, False) & "NOT202"

            GridHelper.BindLookUpFromFile(PeriodLookUp, CStr(PeriodLookUp.Tag), "DenganGudang", "Unit Kerja", String.Empty, False,
                    12)

            ' Only a non-empty NumberTR setting preselects the unit. Integer.Parse throws on
            ' non-numeric text, which jumps to the Catch and skips the TypeLookUp binding that
            ' follows.
            If _
                DataAccess.SettingsKey.GetValue(
                               "NumberTR", String.Empty).
                    ToString.Length > 0 Then
                PeriodLookUp.EditValue = Integer.Parse(CStr(DataAccess.SettingsKey.GetValue("NumberTR", DBNull.Value)))
            End If
            TypeLookUp.Tag = "ProjectNo" & DataAccess.FormatLabelText("DivisionID",
                                                                String.Empty, False) & "NOT202"
            GridHelper.BindLookUpFromFile(TypeLookUp, CStr(TypeLookUp.Tag),
                    "DenganGudang", "No. DO / No. Faktur", String.Empty, False,
                    12)

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Runs each time the search lookup opens. PopulateViewColumns rebuilds the columns from the
    ''' bound data, so hiding column 0 and best-fitting must be redone every time. Errors are
    ''' swallowed silently.
    ''' </summary>
    Private Sub GridLookUpEditKodeSatuan_Popup(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles GridLookUpEditKodeSatuan.Popup
        Try
            GridLookUpEditKodeSatuan.Properties.PopulateViewColumns()

            GridLookUpEditKodeSatuan.Properties.View.Columns(0).Visible = False
            GridLookUpEditKodeSatuan.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            GridLookUpEditKodeSatuan.Properties.View.BestFitColumns()
            GridLookUpEditKodeSatuan.ShowPopup()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens RowPickerForm2 modally as an owned form and hands it the search lookup as its last
    ''' argument.
    ''' </summary>
    Private Sub AccountButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles AccountButton.Click
        Dim pickerForm As New RowPickerForm2(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, GridLookUpEditKodeSatuan)
        AddOwnedForm(pickerForm)
        pickerForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' With a valid selection, opens the grid for that id; otherwise opens the lookup editor for
    ''' the same control. Exceptions are swallowed.
    ''' </summary>
    Private Sub OpenButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles OpenButton.Click
        Try
            If GridHelper.ValidateSearchLookUpEdit(GridLookUpEditKodeSatuan, String.Empty, False, False) Then
                FormLauncher.OpenLookUpEditGrid(Me, CInt(GridLookUpEditKodeSatuan.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, GridLookUpEditKodeSatuan, "DenganGudang")
            Else
                FormLauncher.OpenLookUpEdit(Me, GridLookUpEditKodeSatuan)
            End If
        Catch
        End Try
    End Sub

#Region "Proses"

    ''' <summary>
    ''' Checks the inputs in a fixed order and stops at the first failure with a warning. Besides
    ''' validating, it stores otherId, which the invoice insert later writes as EmployeeID2. Any
    ''' exception is shown and counts as a failure.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Try
            If Not GridHelper.ValidateSearchLookUpEdit(GridLookUpEditKodeSatuan, String.Empty, False, False) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Tidak Ada Pemasok Yang Dipilih"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            End If
            ' Picks the highest EmployeeID for the customer other than the selected one. For
            ' example, with ids 3, 5 and 7 and 7 selected, otherId becomes 5. The next check
            ' treats 0 as no other id found.
            otherId = DataAccess2.ExecuteScalarInt("Select MAX(EmployeeID) From Employee where CustomerID=" + DataAccess.BuildQualifiedPath("CustomerID", "BBM") + " and EmployeeID<>" + CInt(GridLookUpEditKodeSatuan.EditValue).ToString + " ")

            If otherId = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Tidak Ada Kampus Lain Selain Utama"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False

            End If
            If Not GridHelper.ValidateLookUpEdit(CodeLookUp, String.Empty, False, False) Then

                DevExpress.XtraEditors.XtraMessageBox.Show(
                    TranslationModule.Translate("Kode Register Yang Di Masukkan Tidak Valid"),
                    TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK,
                    MessageBoxIcon.Information)
                Return False

            End If
            If Not GridHelper.ValidateLookUpEdit(PeriodLookUp, String.Empty, False, False) Then

                DevExpress.XtraEditors.XtraMessageBox.Show(
                    TranslationModule.Translate("Unit Masih Belum Dipilih"), TranslationModule.Translate("Peringatan"),
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            Return True
        Catch ex As Exception

            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Peringatan"),
                                                       MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Returns the rate that ProcessAllocation stores as the line's PPNPercent and adds on as tax.
    ''' It reads branchType and branchCode, so ProcessAllocation must set them before the first
    ''' call. Any failure returns Nothing, which for Decimal is 0, so the line is stored with a zero
    ''' rate instead of aborting the transaction.
    ''' </summary>
    Public Function QueryRate(ByVal itemId As Integer) As Decimal
        Try
            If branchType = 0 Then

                ' EditionName is put into the SQL text without quotes, whereas branchCode in the
                ' other branch is wrapped in single quotes.
                Return DataAccess2.ExecuteScalarDecimal("Select dbo.FU_HPPBarang(" + MainMenuHelper.EditionName + ", " +
                                           itemId.ToString + ") ")
            Else

                Return DataAccess2.ExecuteScalarDecimal("Select dbo.FU_HPPBarang('" + branchCode + "', " +
                                           itemId.ToString + ") ")

            End If
        Catch
            Return Nothing
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Asks for confirmation, then writes the invoice header and one detail for each ticked grid
    ''' row with a positive quantity. It then writes the header totals, stock changes and
    ''' InvoiceCombine links, and commits them together or rolls them back. Work done before the
    ''' connection opens (the branch lookup and the register table) runs outside the transaction;
    ''' its errors reach the outer Catch as a timed alert.
    ''' </summary>
    Private Sub ProcessAllocation()
        Try
            ' Only Yes proceeds; No and Cancel both leave the method with nothing written.
            If DevExpress.XtraEditors.XtraMessageBox.Show(
               TranslationModule.Translate("Tekan Submit Jika Anda Yakin Ingin Melanjutkan"),
               TranslationModule.Translate("Penjualan Langsung"), MessageBoxButtons.YesNoCancel,
               MessageBoxIcon.Question,
               MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                ' Cleared once per confirmed run, before either provider branch, so links from a
                ' previous invoice are not repeated.
                sourceIds.Clear()

                Dim sqlText As String
                Dim sqlCommand As SqlCommand
                Dim oleCommand As OleDbCommand
                Dim dataRow As DataRow
                Dim quantity As Decimal
                Dim rate As Decimal
                Dim price As Decimal
                Dim amount As Decimal
                Dim runningNumber As Integer
                Dim registerRow As DataRow
                Dim isRunning As Boolean
                Dim grossPrice As Decimal
                Dim discount As Decimal
                Dim netAmount As Decimal
                Dim taxAmount As Decimal
                Dim partnerId As Integer
                Dim registerTable As DataTable
                Dim invoiceNote As String
                Dim sqlConnection As SqlConnection
                Dim rowIndex As Integer
                Dim oleConnection As OleDbConnection
                Dim oleRowIndex As Integer
                Dim detailNote As String
                Dim sqlTransaction As SqlTransaction
                Dim combineIndex As Integer
                Dim oleTransaction As OleDbTransaction
                Dim oleCombineIndex As Integer
                Dim priceWithTax As Decimal
                Dim totalAmount As Decimal

                ' This initial 0 is what the OleDb branch writes as RunningNumber when the partner
                ' does not use running numbers.
                runningNumber = 0

                ' DataRowCount counts data rows only. When it is zero, nothing could be ticked, so
                ' no connection is opened.
                If sourceView.DataRowCount = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Tidak Ada Baris Barang Yang Tersedia"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
                selectedId = CInt(GridLookUpEditKodeSatuan.EditValue)

                ' Off is read for the selected entry to decide which argument QueryRate will pass.
                sqlText = "Select Off from Employee where EmployeeID=" + selectedId.ToString + " "
                ' CByte throws for values outside 0 to 255, which ends the run in the outer Catch
                ' before any transaction exists.
                branchType = CByte(DataAccess2.ExecuteScalarInt(sqlText))
                If branchType = 1 Then
                    branchCode = "SIN"
                ElseIf branchType = 2 Then
                    branchCode = "MDN"
                ElseIf branchType = 3 Then
                    branchCode = "PLG"
                End If

                ' Register rows for the chosen unit, keyed by CodeRelation (aliased RegCode), with
                ' Loss aliased as PotonganHargaFaktur. When MasihDalamPengembanganCheckEdit is
                ' checked, the row loop uses them to reduce each line's quantity.
                registerTable = New DataTable
                Dim customerCode As String
                Dim dueDays As Integer
                Dim value8 As String
                Dim value9 As String
                Dim registerSql As String = "Select CodeRelation as RegCode, RegistrationID, Loss as PotonganHargaFaktur From Register Where (1=1) " + DataAccess.BuildQualifiedPath("CustomerID", "BBM") + " " + DataAccess.BuildQualifiedPath("PartnerID", "BBM") + " and UnitID=" & CInt(PeriodLookUp.EditValue).ToString & " "
                registerTable = DataAccess2.FillDataTable(registerSql, "Register")
                ' Rows.Find below needs this primary key. Setting it throws if two rows share a
                ' RegCode, which ends the run in the outer Catch before anything is written.
                registerTable.PrimaryKey = New DataColumn() {registerTable.Columns("RegCode")}

                detailNote = String.Empty
                ' Read once here and copied into the header; a Nothing value becomes an empty
                ' string at the insert.
                value8 = DataAccess2.GetStringByLookup("Value8")
                value9 = DataAccess2.GetStringByLookup("Value9")

                ' True selects SqlClient with named @ parameters. False selects OleDb, where ?
                ' markers are bound by position, so parameters must be added in exactly the order
                ' of the markers.
                If DataAccess.IsDirty Then
                    sqlConnection = New SqlConnection(DataAccess.ConnectionString)
                    sqlCommand = New SqlCommand
                    If sqlConnection.State = ConnectionState.Closed Then sqlConnection.Open()

                    ' Every command below runs in this transaction, so a failure caught before
                    ' Commit rolls back the header, details, totals and stock changes together.
                    sqlTransaction = sqlConnection.BeginTransaction
                    sqlCommand.Connection = sqlConnection
                    sqlCommand.Transaction = sqlTransaction

                    Try

                        ''----##### Invoice #####-------
                        'Get PartnerID By CustomerID
                        sqlText = "Select PartnerID_of_Customer from Customer where CustomerID=@CustomerID "
                        sqlCommand.CommandText = sqlText
                        sqlCommand.Parameters.Clear()
                        sqlCommand.Parameters.AddWithValue("@CustomerID", CodeLookUp.EditValue)
                        ' ExecuteScalar returns Nothing when no customer matches, and
                        ' CInt(Nothing) is 0. So a missing mapping, like a stored 0, falls back to
                        ' using the lookup value itself as the partner id. A DBNull result would
                        ' throw instead and roll back.
                        partnerId = CInt(sqlCommand.ExecuteScalar)
                        If partnerId = 0 Then partnerId = CInt(CodeLookUp.EditValue)

                        'Get CustomerID By PartnerID
                        sqlText = "Select CustomerID from Customer where PartnerID_of_Customer=@CustomerID "
                        sqlCommand.CommandText = sqlText
                        ' The partnerId found above serves as the PartnerID_of_Customer filter
                        ' here.
                        sqlCommand.Parameters.Clear()
                        sqlCommand.Parameters.AddWithValue("@CustomerID", partnerId)
                        ' When nothing matches, CStr yields Nothing and the header insert stores
                        ' an empty InvoiceNo.
                        customerCode = CStr(sqlCommand.ExecuteScalar)
                        sqlCommand.Parameters.Clear()

                        'cek apakah BB Source
                        sqlText = "Select dbo.FN_Partner_cek_is_BB(" + partnerId.ToString + ")"
                        sqlCommand.CommandText = sqlText
                        ' A True result switches the header to a per-partner running number, which
                        ' is written back to Partner after the details.
                        isRunning = CBool(sqlCommand.ExecuteScalar)
                        If isRunning Then
                            'get blanja berikut nya
                            sqlText = "Select dbo.FU_Partner_RunningID(" + partnerId.ToString + ")"
                            sqlCommand.CommandText = sqlText
                            runningNumber = CInt(sqlCommand.ExecuteScalar)
                            ' The function's result is incremented, and the same value is later
                            ' written to Partner.NumberInvoice: a result of 41 gives the invoice
                            ' 42.
                            runningNumber = runningNumber + 1
                        Else
                            ' CInt on the editor text throws for empty or non-numeric input, and
                            ' the Catch then rolls back.
                            runningNumber = CInt(NumberEdit.Text)
                        End If

                        'Get PPN dan Pot Harga
                        sqlText = "Select dbo.FN_Partner_GetTaxAmount(" + partnerId.ToString + ")"
                        sqlCommand.CommandText = sqlText
                        ' The function's integer result goes into DueDate; 0 is written as NULL
                        ' rather than as zero.
                        dueDays = CInt(sqlCommand.ExecuteScalar)

                        ' TypeID is optional. A valid TypeLookUp value is bound as @TypeID;
                        ' otherwise the column gets a literal NULL and no parameter is added, so
                        ' markers and parameters stay in step.
                        If GridHelper.ValidateLookUpEdit(TypeLookUp, String.Empty, False, False) Then
                            invoiceNote = CStr(TypeLookUp.EditValue)
                        Else
                            invoiceNote = Nothing
                        End If

                        ' The employee ids, RunningNumber and DueDate are built into the text as
                        ' numbers; the customer, invoice number, date, Value8, Value9, unit and
                        ' type are passed as parameters.
                        sqlText = "Insert Into Invoice" &
                        "(EmployeeID, EmployeeID2, CustomerID, InvoiceNo, RunningNumber, InvoiceDate, Value8, Value9, DueDate, UnitID, TypeID) values(" + selectedId.ToString + ", " + otherId.ToString + ", " &
                         "@CustomerID, @InvoiceNo, " & runningNumber.ToString & ", @InvoiceDate, @Value8, @Value9, " &
                         IIf(dueDays = 0, "NULL", dueDays.ToString) & ", @UnitID, " &
                         If(invoiceNote Is Nothing, "NULL", "@TypeID") & ")"

                        sqlCommand.CommandText = sqlText
                        sqlCommand.Parameters.Clear()
                        sqlCommand.Parameters.AddWithValue("@CustomerID", CodeLookUp.EditValue)
                        sqlCommand.Parameters.AddWithValue("@InvoiceNo", If(customerCode, String.Empty))
                        ' The date text is reordered by SwapDayMonthFormat and joined to the time
                        ' text, so the database receives a string, not a DateTime, and parses it
                        ' itself.
                        sqlCommand.Parameters.AddWithValue("@InvoiceDate", AppHelper.SwapDayMonthFormat(DatePicker.Text) & " " & StartTime.Text)
                        sqlCommand.Parameters.AddWithValue("@Value8", If(value8, String.Empty))
                        sqlCommand.Parameters.AddWithValue("@Value9", If(value9, String.Empty))
                        sqlCommand.Parameters.AddWithValue("@UnitID", PeriodLookUp.EditValue)
                        If invoiceNote IsNot Nothing Then sqlCommand.Parameters.AddWithValue("@TypeID", invoiceNote)
                        sqlCommand.ExecuteScalar()
                        sqlCommand.Parameters.Clear()
                        ''----##### End Invoice #####-------
                        sqlCommand.CommandText = "Select @@IDENTITY"
                        invoiceId = CInt(sqlCommand.ExecuteScalar)
                        ' A non-positive id means no header was created. The details are then
                        ' skipped, and the method returns after a message, with Finally closing
                        ' the connection.
                        If (invoiceId > 0) Then

                            ' The bar counts every data row, ticked or not, so it reaches Maximum
                            ' when the loop ends however many rows are used.
                            ProgressBar.Properties.Step = 1
                            ProgressBar.Properties.PercentView = False
                            ProgressBar.Properties.Maximum = sourceView.DataRowCount
                            ProgressBar.Properties.Minimum = 0
                            ProgressBar.EditValue = 0
                            For rowIndex = 0 To sourceView.DataRowCount - 1
                                ' DoEvents lets the form repaint the bar during the loop. It also
                                ' processes any other queued input while the transaction is open.
                                Application.DoEvents()
                                ProgressBar.PerformStep()
                                ProgressBar.Update()

                                ' Group rows have no DataRow and are skipped; the remaining rows
                                ' are used only if their Selected column is True.
                                If Not sourceView.IsGroupRow(rowIndex) Then

                                    dataRow = sourceView.GetDataRow(rowIndex)
                                    If (dataRow("Selected") = True) Then
                                        quantity = CDec(dataRow("Qty"))

                                        'Pros Register Langsung.
                                        If MasihDalamPengembanganCheckEdit.Checked Then
                                            ' The grid row's RegID, as text, is looked up against
                                            ' the RegCode key of the register table loaded for the
                                            ' chosen unit.
                                            registerRow = registerTable.Rows.Find(dataRow("RegID").ToString)

                                            ' One unmatched row rolls back everything written so
                                            ' far and stops the run, so no partial invoice
                                            ' remains; Finally still closes the connection.
                                            If (registerRow Is Nothing) Then
                                                DevExpress.XtraEditors.XtraMessageBox.Show("Kode Beda Foce AP Lagi Utk Obat No. " & dataRow("ItemName") & ". ", TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                sqlTransaction.Rollback()
                                                Return
                                            End If
                                            ' The register Loss is subtracted from the grid
                                            ' quantity. For example, Qty 10 with
                                            ' PotonganHargaFaktur 4 gives a line quantity of 6 and
                                            ' a Remark of 10=>4;. If the result is 0 or less, the
                                            ' row is skipped below.
                                            quantity = CDec(dataRow("Qty") - AppHelper.ParseRoundedDecimal(registerRow("PotonganHargaFaktur"), 8))
                                            detailNote = AppHelper.NormalizeDecimalPoint(CStr(dataRow("Qty"))) + "=>" + AppHelper.NormalizeDecimalPoint(CStr(AppHelper.ParseRoundedDecimal(registerRow("PotonganHargaFaktur"), 8))) + ";"
                                        End If

                                        ' Rows with nothing left to bill add no detail and no
                                        ' SupplierID link.
                                        If (quantity > 0) Then

                                            ' Each supplier is listed once, however many of its
                                            ' rows are billed, so it gets one pair of
                                            ' InvoiceCombine rows.
                                            If Not sourceIds.Contains(CInt(dataRow("SupplierID"))) Then
                                                sourceIds.Add(CInt(dataRow("SupplierID")))
                                            End If
                                            '----------- Insert into Invoice Detail -----------------
                                            sqlText = "Insert Into InvoiceDetail(InvoiceID, RegID, Batch, ItemName, UnitID, PPNPercent, Qty, Price, PriceNett, Amount, PPN, Total, DiscPer1, Loss, Remark) values(" + invoiceId.ToString + ", @RegID"
                                            sqlText = sqlText + ", @Batch"
                                            sqlText = sqlText + ", @ItemName"
                                            sqlText = sqlText + ", @UnitID"
                                            ' The rate depends on the branchType and branchCode
                                            ' set earlier; a failed lookup yields 0, and the line
                                            ' then carries no tax.
                                            rate = QueryRate(CInt(dataRow("RegID")))
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(rate))
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(quantity))
                                            price = CDec(dataRow("Price"))
                                            grossPrice = price
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(price))
                                            ' Unit price with the rate added, left unrounded:
                                            ' price 10000 at rate 11 gives 11100.
                                            priceWithTax = grossPrice + grossPrice * rate / 100
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(priceWithTax))
                                            ' Worked example with price 10000, quantity 3,
                                            ' DiscPer1 5, rate 11 and two rounding digits: amount
                                            ' 30000, discount 1500, net 28500, tax 3135, total
                                            ' 31635. Each step is rounded half away from zero
                                            ' before the next step uses it, so the tax is computed
                                            ' on the rounded net.
                                            amount = Math.Round(price * quantity, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            discount = Math.Round(amount * (dataRow("DiscPer1") / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            netAmount = Math.Round(amount - discount, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            taxAmount = Math.Round(netAmount * (rate / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            totalAmount = Math.Round(netAmount + taxAmount, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            ' Amount holds the value before discount; the discount
                                            ' goes to Loss and the tax to PPN, while Total already
                                            ' has the discount removed and the tax added.
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(amount))
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(taxAmount))
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(totalAmount))
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(dataRow("DiscPer1")))
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(discount)) + ", "
                                            ' Remark is filled only when the register deduction
                                            ' was applied; otherwise NULL is written.
                                            If MasihDalamPengembanganCheckEdit.Checked Then
                                                sqlText = sqlText + "'" + detailNote + "'"
                                            Else
                                                sqlText += "NULL"
                                            End If
                                            sqlText += ")"
                                            '----------- End insert into Invoice Detail -----------------
                                            sqlCommand.CommandText = sqlText
                                            sqlCommand.Parameters.Clear()
                                            ' These four values fill the four @ markers; Batch
                                            ' goes through ToStringOrEmpty, while ItemName is
                                            ' converted with CStr.
                                            sqlCommand.Parameters.AddWithValue("@RegID", dataRow("RegID"))
                                            sqlCommand.Parameters.AddWithValue("@Batch", AppHelper.ToStringOrEmpty(dataRow("Batch")))
                                            sqlCommand.Parameters.AddWithValue("@ItemName", CStr(dataRow("ItemName")))
                                            sqlCommand.Parameters.AddWithValue("@UnitID", dataRow("UnitID"))
                                            sqlCommand.ExecuteNonQuery()
                                            sqlCommand.Parameters.Clear()
                                        End If
                                    End If
                                End If
                            Next

                            ' Written after all details, so the partner's counter advances in the
                            ' same transaction that creates the invoice using it.
                            If isRunning Then
                                sqlText = "Update Partner Set NumberInvoice = " + runningNumber.ToString + " where PartnerID = @PartnerID "
                                sqlCommand.CommandText = sqlText
                                sqlCommand.Parameters.Clear()
                                sqlCommand.Parameters.AddWithValue("@PartnerID", partnerId)
                                sqlCommand.ExecuteNonQuery()
                                sqlCommand.Parameters.Clear()

                            End If
                        Else
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Gagal Membuat Invoice"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If

                        ' Header totals are summed from the details just inserted. Each sum is
                        ' wrapped in IsNull, so an invoice with no details gets 0, and rounded to
                        ' ColorSchemeIndex digits. With the single line above: Value2 30000,
                        ' Value3 1500, Value4 3135, Value5 31635.
                        sqlText = "Update Invoice Set " +
                               "Value2 = Round(IsNull((Select Sum(Qty*Price) From InvoiceDetail Where InvoiceDetail.InvoiceID = Invoice.InvoiceID), 0), " + CStr(FormLauncher.ColorSchemeIndex) +
                               "), Value3 = Round(IsNull((Select Sum(Loss) From InvoiceDetail Where InvoiceDetail.InvoiceID = Invoice.InvoiceID), 0), " + CStr(FormLauncher.ColorSchemeIndex) +
                               "), Value4 = Round(IsNull((Select Sum(PPN) From InvoiceDetail Where InvoiceDetail.InvoiceID = Invoice.InvoiceID), 0), " + CStr(FormLauncher.ColorSchemeIndex) +
                               "), Value5 = Round(IsNull((Select Sum(Total) From InvoiceDetail Where InvoiceDetail.InvoiceID = Invoice.InvoiceID), 0), " + CStr(FormLauncher.ColorSchemeIndex) +
                               ") Where InvoiceID = " + invoiceId.ToString + " "
                        sqlCommand.CommandText = sqlText
                        sqlCommand.ExecuteNonQuery()
                        ' Reads Value2 to Value5 as set by the previous statement, so the two
                        ' updates must stay in this order. Continuing the example: Value6 28500,
                        ' Value7 3135, Value10 31635, Value11 31635.
                        sqlText = "Update Invoice Set Value6 = Round(Value2 - Value3, " + CStr(FormLauncher.ColorSchemeIndex) +
                               "), Value7 = Round(Value4, " + CStr(FormLauncher.ColorSchemeIndex) +
                               "), Value10 = Round(Value5, " + CStr(FormLauncher.ColorSchemeIndex) +
                               "), Value11 = Round(Value2 - Value3 + Value4, " + CStr(FormLauncher.ColorSchemeIndex) +
                               ") Where InvoiceID = " + invoiceId.ToString
                        sqlCommand.CommandText = sqlText
                        sqlCommand.ExecuteNonQuery()
                        ' Each detail's Qty is taken off both Incoming and Qty of the Inventory
                        ' row with the same ItemID.
                        sqlText = "Update Inventory set Incoming = Incoming - idet.Qty, Qty = Qty - idet.Qty From InvoiceDetail as idet Where Inventory.ItemID = idet.ItemID and idet.InvoiceID = " + invoiceId.ToString + " "
                        sqlCommand.CommandText = sqlText
                        sqlCommand.ExecuteNonQuery()
                        ' DiscAmount2 sums Qty times Loss converted through the currency function,
                        ' using the header's CurrencyID and InvoiceDate. DiscAmount3 sums the same
                        ' product unconverted, and UpdatedDate gets the server time.
                        sqlText = "Update Invoice Set DiscAmount2 = (Select Sum(Qty * " & IIf(DataAccess.IsDirty, "Mata_Uang(Loss,Invoice.CurrencyID,DATEDIFF(d,0,Invoice.InvoiceDate),1)", "dbo.FU_Convert_Ke_Rupiah_Pembelian(Loss,Invoice.CurrencyID,Invoice.InvoiceDate)") &
                               ")" &
                               " From InvoiceDetail" &
                               " Where InvoiceDetail.InvoiceID = Invoice.InvoiceID)" &
                               ", DiscAmount3 = (Select Sum(Qty * Loss)" &
                               " From InvoiceDetail" &
                               " Where InvoiceDetail.InvoiceID = Invoice.InvoiceID)" &
                               ", UpdatedDate = GetDate()" &
                               " Where InvoiceID = " & invoiceId.ToString & " "
                        sqlCommand.CommandText = sqlText
                        sqlCommand.ExecuteNonQuery()
                        'Update Piutang
                        sqlText = "Exec FS_PairingInvoice " + invoiceId.ToString + " "
                        sqlCommand.CommandText = sqlText
                        sqlCommand.ExecuteNonQuery()
                        sqlText = "Exec FS_UpdateSummary " + invoiceId.ToString + " "
                        sqlCommand.CommandText = sqlText
                        sqlCommand.ExecuteNonQuery()

                        ' Two rows are written for each distinct SupplierID: type 1 goes from the
                        ' supplier id to the new invoice, and type 2 goes the other way.
                        For combineIndex = 0 To sourceIds.Count - 1
                            combineId = CStr(sourceIds(combineIndex))
                            If combineId.Length > 0 Then
                                sqlText = "Insert into InvoiceCombine" &
                                       "(Type, InvoiceOutID, InvoiceInID) values " &
                                       "(1, " + combineId.ToString + ", " + invoiceId.ToString + ")"
                                sqlCommand.CommandText = sqlText
                                sqlCommand.ExecuteNonQuery()

                                sqlText = "Insert into InvoiceCombine" &
                                       "(Type, InvoiceOutID, InvoiceInID) values " &
                                       "(2, " + invoiceId.ToString + ", " + combineId.ToString + ")"
                                sqlCommand.CommandText = sqlText
                                sqlCommand.ExecuteNonQuery()

                            End If
                        Next
                        ' Reached only when every statement before it succeeded; the notice and
                        ' the optional grid window come after Commit, so they refer to a stored
                        ' invoice.
                        sqlTransaction.Commit()

                        GridHelper.ShowWarningNotice(String.Empty)
                        If LogCheck.Checked Then FormLauncher.OpenGridWindow(Me, invoiceId, Nothing, String.Empty, Nothing, False, Nothing)
                    Catch ex As Exception
                        ' Rolls back this run's writes; invoiceId still holds the discarded
                        ' identity afterwards.
                        sqlTransaction.Rollback()
                        DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        ' Runs on every exit from the Try, including the early Returns inside it.
                        sqlConnection.Close()
                    End Try
                Else

                    ' OleDb path with the same sequence as above. Every ? marker is filled by
                    ' position, so each AddWithValue must follow the marker order; the names
                    ' passed are only labels.
                    oleConnection = New OleDbConnection(DataAccess2.ConnectionString)
                    oleCommand = New OleDbCommand
                    If oleConnection.State = ConnectionState.Closed Then oleConnection.Open()

                    oleTransaction = oleConnection.BeginTransaction
                    oleCommand.Connection = oleConnection
                    oleCommand.Transaction = oleTransaction

                    Try
                        'Get PartnerID By CustomerID
                        sqlText = "Select PartnerID_of_Customer from Customer where CustomerID=? "
                        oleCommand.CommandText = sqlText
                        oleCommand.Parameters.Clear()
                        oleCommand.Parameters.AddWithValue("@CustomerID", CodeLookUp.EditValue)
                        ' As in the SqlClient branch, no match gives 0, and the lookup value is
                        ' then used as the partner id.
                        partnerId = CInt(oleCommand.ExecuteScalar)
                        If partnerId = 0 Then partnerId = CInt(CodeLookUp.EditValue)

                        'Get CustomerID By PartnerID
                        sqlText = "Select CustomerID from Customer where PartnerID_of_Customer=? "
                        oleCommand.CommandText = sqlText
                        ' As in the SqlClient branch, the partnerId found above is bound to the ?
                        ' marker here, so it is the filter.
                        oleCommand.Parameters.Clear()
                        oleCommand.Parameters.AddWithValue("@CustomerID", partnerId)
                        customerCode = CStr(oleCommand.ExecuteScalar)
                        oleCommand.Parameters.Clear()

                        'cek apakah BB Source
                        sqlText = "Select dbo.FN_Partner_cek_is_BB(" + partnerId.ToString + ")"
                        oleCommand.CommandText = sqlText
                        isRunning = CBool(oleCommand.ExecuteScalar)

                        ' There is no Else here, so a partner without running numbers gets
                        ' RunningNumber 0 rather than NumberEdit's value.
                        If isRunning Then
                            'get blanja berikut nya
                            sqlText = "Select dbo.FU_Partner_RunningID(" + partnerId.ToString + ")"
                            oleCommand.CommandText = sqlText
                            runningNumber = CInt(oleCommand.ExecuteScalar)
                            runningNumber = runningNumber + 1
                        End If

                        'Get PPN dan Pot Harga
                        sqlText = "Select dbo.FN_Partner_GetTaxAmount(" + partnerId.ToString + ")"
                        oleCommand.CommandText = sqlText
                        dueDays = CInt(oleCommand.ExecuteScalar)

                        If GridHelper.ValidateLookUpEdit(TypeLookUp, String.Empty, False, False) Then
                            invoiceNote = CStr(TypeLookUp.EditValue)
                        Else
                            invoiceNote = Nothing
                        End If

                        ' Markers in order: CustomerID, InvoiceNo, InvoiceDate, Value8, Value9,
                        ' UnitID and, when present, TypeID. The AddWithValue calls below follow
                        ' the same order.
                        sqlText = "Insert Into Invoice" &
                        "(EmployeeID, EmployeeID2, CustomerID, InvoiceNo, RunningNumber, InvoiceDate, Value8, Value9, DueDate, UnitID, TypeID) values(" + selectedId.ToString + ", " + otherId.ToString + ", " &
                         "?, ?, " & runningNumber.ToString & ", ?, ?, ?, " &
                         IIf(dueDays = 0, "NULL", dueDays.ToString) & ", ?, " &
                         If(invoiceNote Is Nothing, "NULL", "?") & ")"
                        oleCommand.CommandText = sqlText
                        oleCommand.Parameters.Clear()
                        oleCommand.Parameters.AddWithValue("@CustomerID", CodeLookUp.EditValue)
                        oleCommand.Parameters.AddWithValue("@InvoiceNo", If(customerCode, String.Empty))
                        oleCommand.Parameters.AddWithValue("@InvoiceDate", AppHelper.SwapDayMonthFormat(DatePicker.Text) & " " & StartTime.Text)
                        oleCommand.Parameters.AddWithValue("@Value8", If(value8, String.Empty))
                        oleCommand.Parameters.AddWithValue("@Value9", If(value9, String.Empty))
                        oleCommand.Parameters.AddWithValue("@UnitID", PeriodLookUp.EditValue)
                        If invoiceNote IsNot Nothing Then oleCommand.Parameters.AddWithValue("@TypeID", invoiceNote)
                        oleCommand.ExecuteScalar()
                        oleCommand.Parameters.Clear()
                        ''----##### End Invoice #####-------
                        oleCommand.CommandText = "Select @@IDENTITY"
                        invoiceId = CInt(oleCommand.ExecuteScalar)

                        If (invoiceId > 0) Then

                            ProgressBar.Properties.Step = 1
                            ProgressBar.Properties.PercentView = False
                            ProgressBar.Properties.Maximum = sourceView.DataRowCount
                            ProgressBar.Properties.Minimum = 0
                            ProgressBar.EditValue = 0

                            For oleRowIndex = 0 To sourceView.DataRowCount - 1
                                Application.DoEvents()
                                ProgressBar.PerformStep()
                                ProgressBar.Update()

                                If Not sourceView.IsGroupRow(oleRowIndex) Then

                                    dataRow = sourceView.GetDataRow(oleRowIndex)
                                    ' Same selection rule as the SqlClient loop: non-group rows
                                    ' whose Selected column is True.
                                    If (dataRow("Selected") = True) Then
                                        quantity = CDec(dataRow("Qty"))

                                        'Pros Register Langsung.
                                        If MasihDalamPengembanganCheckEdit.Checked Then
                                            registerRow = registerTable.Rows.Find(dataRow("RegID").ToString)

                                            If (registerRow Is Nothing) Then
                                                DevExpress.XtraEditors.XtraMessageBox.Show("Kode Beda Foce AP Lagi Utk Obat No. " & dataRow("ItemName") & ". ", TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                oleTransaction.Rollback()
                                                Return
                                            End If
                                            ' Same deduction as the SqlClient loop: Qty minus the
                                            ' register Loss rounded to 8 places.
                                            quantity = CDec(dataRow("Qty") - AppHelper.ParseRoundedDecimal(registerRow("PotonganHargaFaktur"), 8))
                                            detailNote = AppHelper.NormalizeDecimalPoint(CStr(dataRow("Qty"))) + "=>" + AppHelper.NormalizeDecimalPoint(CStr(AppHelper.ParseRoundedDecimal(registerRow("PotonganHargaFaktur"), 8))) + ";"
                                        End If

                                        If (quantity > 0) Then

                                            If Not sourceIds.Contains(CInt(dataRow("SupplierID"))) Then
                                                sourceIds.Add(CInt(dataRow("SupplierID")))
                                            End If
                                            '----------- Insert into Invoice Detail -----------------
                                            sqlText = "Insert Into InvoiceDetail(InvoiceID, RegID, Batch, ItemName, UnitID, PPNPercent, Qty, Price, PriceNett, Amount, PPN, Total, DiscPer1, Loss, Remark) values(" + invoiceId.ToString + ", ?"
                                            sqlText = sqlText + ", ?"
                                            sqlText = sqlText + ", ?"
                                            sqlText = sqlText + ", ?"
                                            rate = QueryRate(CInt(dataRow("RegID")))
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(rate))
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(quantity))
                                            price = CDec(dataRow("Price"))
                                            grossPrice = price
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(price))
                                            priceWithTax = grossPrice + grossPrice * rate / 100
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(priceWithTax))
                                            ' Same rounding chain as the SqlClient branch; keep
                                            ' the two in step when changing either.
                                            amount = Math.Round(price * quantity, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            discount = Math.Round(amount * (dataRow("DiscPer1") / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            netAmount = Math.Round(amount - discount, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            taxAmount = Math.Round(netAmount * (rate / 100), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            totalAmount = Math.Round(netAmount + taxAmount, FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(amount))
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(taxAmount))
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(totalAmount))
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(dataRow("DiscPer1")))
                                            sqlText = sqlText + ", " + AppHelper.NormalizeDecimalPoint(CStr(discount)) + ", "
                                            If MasihDalamPengembanganCheckEdit.Checked Then
                                                sqlText = sqlText + "'" + detailNote + "'"
                                            Else
                                                sqlText += "NULL"
                                            End If
                                            sqlText += ")"
                                            '----------- End insert into Invoice Detail -----------------
                                            oleCommand.CommandText = sqlText
                                            oleCommand.Parameters.Clear()
                                            oleCommand.Parameters.AddWithValue("@RegID", dataRow("RegID"))
                                            oleCommand.Parameters.AddWithValue("@Batch", AppHelper.ToStringOrEmpty(dataRow("Batch")))
                                            oleCommand.Parameters.AddWithValue("@ItemName", CStr(dataRow("ItemName")))
                                            oleCommand.Parameters.AddWithValue("@UnitID", dataRow("UnitID"))
                                            oleCommand.ExecuteNonQuery()
                                            oleCommand.Parameters.Clear()
                                        End If
                                    End If
                                End If
                            Next

                            ' Written back only for running-number partners, as in the SqlClient
                            ' branch.
                            If isRunning Then
                                sqlText = "Update Partner Set NumberInvoice = " + runningNumber.ToString + " where PartnerID = ? "
                                oleCommand.CommandText = sqlText
                                oleCommand.Parameters.Clear()
                                oleCommand.Parameters.AddWithValue("@PartnerID", partnerId)
                                oleCommand.ExecuteNonQuery()
                                oleCommand.Parameters.Clear()

                            End If

                        Else
                            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Gagal Membuat Invoice"), TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If

                        ' Unlike the SqlClient branch there is no IsNull and no Value5. So an
                        ' invoice with no details gets NULL sums, and Value6, Value7 and Value11
                        ' then become NULL too.
                        sqlText = "Update Invoice Set " +
                               "Value2 = Round((Select Sum(Qty*Price) From InvoiceDetail Where InvoiceDetail.InvoiceID = Invoice.InvoiceID), " + CStr(FormLauncher.ColorSchemeIndex) +
                               "), Value3 = Round((Select Sum(Loss) From InvoiceDetail Where InvoiceDetail.InvoiceID = Invoice.InvoiceID), " + CStr(FormLauncher.ColorSchemeIndex) +
                               "), Value4 = Round((Select Sum(PPN) From InvoiceDetail Where InvoiceDetail.InvoiceID = Invoice.InvoiceID), " + CStr(FormLauncher.ColorSchemeIndex) +
                               ") Where InvoiceID = " + invoiceId.ToString
                        oleCommand.CommandText = sqlText
                        oleCommand.ExecuteNonQuery()
                        sqlText = "Update Invoice Set Value6 = Round(Value2 - Value3, " + CStr(FormLauncher.ColorSchemeIndex) +
                               "), Value7 = Round(Value4, " + CStr(FormLauncher.ColorSchemeIndex) +
                               "), Value11 = Round(Value2 - Value3 + Value4, " + CStr(FormLauncher.ColorSchemeIndex) +
                               ") Where InvoiceID = " + invoiceId.ToString
                        oleCommand.CommandText = sqlText
                        oleCommand.ExecuteNonQuery()
                        '### CEK dan INSERT UPDATE ke Inventory
                        sqlText = "Update Inventory set Incoming = Incoming - idet.Qty, Qty = Qty - idet.Qty From InvoiceDetail as idet Inner Join Invoice inv on inv.InvoiceID = idet.InvoiceID Where Inventory.ItemID = idet.ItemID and idet.InvoiceID = " + invoiceId.ToString + " "
                        oleCommand.CommandText = sqlText
                        oleCommand.ExecuteNonQuery()
                        ' Adds a zero Summary row for each item on this invoice that has none, so
                        ' the next update finds a row for every item.
                        sqlText = "Insert Summary (ItemID, Value1_pembelian) Select Distinct idet.ItemID, 0 From InvoiceDetail as idet Where idet.ItemID Not In (Select ItemID From Summary) and idet.InvoiceID = " + invoiceId.ToString + " "
                        oleCommand.CommandText = sqlText
                        oleCommand.ExecuteNonQuery()
                        ' Adds this invoice's quantity per ItemID to Value1_pembelian, with ISNULL
                        ' counting a NULL total as 0. For example, two lines of 3 and 2 for one
                        ' item raise its total by 5.
                        sqlText = "Update Summary Set Value1_pembelian = ISNULL(Summary.Value1_pembelian, 0) + t.item From (Select ItemID, Sum(Qty) as item From InvoiceDetail Where InvoiceID = " + invoiceId.ToString + " Group By ItemID) as t Where Summary.ItemID = t.ItemID"
                        oleCommand.CommandText = sqlText
                        oleCommand.ExecuteNonQuery()
                        'Update Piutang
                        sqlText = "Exec FS_PairingInvoice " + invoiceId.ToString + " "
                        oleCommand.CommandText = sqlText
                        oleCommand.ExecuteNonQuery()

                        ' Same pair of InvoiceCombine rows per distinct SupplierID as the
                        ' SqlClient branch.
                        For oleCombineIndex = 0 To sourceIds.Count - 1
                            combineId = CStr(sourceIds(oleCombineIndex))
                            If combineId.Length > 0 Then
                                sqlText = "Insert into InvoiceCombine" &
                                       "(Type, InvoiceOutID, InvoiceInID) values " &
                                       "(1, " + combineId.ToString + ", " + invoiceId.ToString + ")"
                                oleCommand.CommandText = sqlText
                                oleCommand.ExecuteNonQuery()

                                sqlText = "Insert into InvoiceCombine" &
                                       "(Type, InvoiceOutID, InvoiceInID) values " &
                                       "(2, " + invoiceId.ToString + ", " + combineId.ToString + ")"
                                oleCommand.CommandText = sqlText
                                oleCommand.ExecuteNonQuery()

                            End If
                        Next
                        oleTransaction.Commit()

                        ' Stock is pushed out only after the commit, and only when setting Value19
                        ' is 1. If StoreSyncTarget is 1, RemoteSync is used; otherwise WooCommerceSync. Only
                        ' this branch pushes stock.
                        If DataAccess.SettingsKey.GetValue("Value19", False) = 1 Then
                            If DatabaseHelper.StoreSyncTarget = 1 Then
                                RemoteSync.UploadRows(0, invoiceId, True)
                            Else
                                WooCommerceSync.UpdateQuantityAsync(0, invoiceId, True, 0)
                            End If
                        End If

                        ' Reached after the commit and the optional stock push; LogCheck decides
                        ' whether the new invoice's grid window opens.
                        GridHelper.ShowWarningNotice(String.Empty)
                        If LogCheck.Checked Then FormLauncher.OpenGridWindow(Me, invoiceId, Nothing, String.Empty, Nothing, False, Nothing)
                    Catch ex As Exception
                        ' Rolls back this run's uncommitted writes and shows the error text.
                        oleTransaction.Rollback()
                        DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally
                        ' Runs on every exit from the Try, including the early Returns inside it.
                        oleConnection.Close()
                    End Try
                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The SentinelValue and CodeChars(1) tests block the submit outright before any input is
    ''' checked. Then ValidateInput, which also sets otherId, must pass before ProcessAllocation is
    ''' called.
    ''' </summary>
    Private Sub RunButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles RunButton.Click
        Try
            If MainMenuHelper.SentinelValue = 657893 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(
                    TranslationModule.Translate("Stok Barang Ini Tidak Dikontrol Dari Bahan Baku. Tidak Dapat Dingrouping"),
                    TranslationModule.Translate("Peringatan"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            If CStr(FormLauncher.CodeChars(1)) = "BBM" Then
                DevExpress.XtraEditors.XtraMessageBox.Show(
                    TranslationModule.Translate("Partner Ini Tidak Masuk Dalam Kategori Mulia2"), TranslationModule.Translate("Peringatan"),
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            ' ProcessAllocation relies on the otherId set by this call, so this order must not
            ' change.
            If Not Me.ValidateInput Then Return

            Me.ProcessAllocation()

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Opens ConfigurationForm3 non-modally, as an owned form, for the chosen CodeLookUp value. If
    ''' ActivateOwnedForm finds an owned form registered as BlanjaBarang, that form is used instead.
    ''' Errors are swallowed.
    ''' </summary>
    Private Sub DetailButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles DetailButton.Click
        Try
            If GridHelper.ValidateLookUpEdit(CodeLookUp, String.Empty, False, False) Then
                If Not FormLauncher.ActivateOwnedForm(Me, "BlanjaBarang") Then
                    Dim configForm As New ConfigurationForm3(False, 0, "DenganGudang", CInt(CodeLookUp.EditValue), Nothing, Nothing, String.Empty)
                    AddOwnedForm(configForm)
                    configForm.Show()
                End If
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' After CodeLookUp is validated with a valid value, reads Partner.Value3 for that id and shows
    ''' the label ExportHelper.GetStatusLabel returns for it; an invalid value clears the label. The
    ''' query text is left in the shared DataAccess.ControlTypeName.
    ''' </summary>
    Private Sub CodeLookUp_Validated(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CodeLookUp.Validated
        Try
            If GridHelper.ValidateLookUpEdit(CodeLookUp, String.Empty, False, False) Then
                DataAccess.ControlTypeName = "SELECT Partner.Value3 FROM Partner WHERE PartnerID=" & CInt(CodeLookUp.EditValue).ToString & ""
                Dim status As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                CodeTextLabel.Text = ExportHelper.GetStatusLabel(status)
            Else
                CodeTextLabel.Text = String.Empty
            End If
        Catch
        End Try
    End Sub


End Class
