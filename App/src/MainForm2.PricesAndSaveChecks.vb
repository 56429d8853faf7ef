' Holds the price, validation and save-check steps of the main entry form, whose items live in
' ItemsGridView. An edit to the price-with-tax column goes through OnPriceCellValueChanged to
' ApplyPriceWithTax, which backs out the tax and writes Harga. The result is also kept in AmountE,
' which OpenItemEditor later passes to the editor form. The two validators check the header ids on
' ProcessingState.PrimaryRecord, and in insert mode with a nonzero sales type they also compare
' item quantities through GetMismatchedItems. PrepareDetailScripts turns changed grid rows into
' SQL scripts collected in lsdQtyBalance_New, and most methods share the blnIsInsert flag and the
' dtmMulai start time.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class MainForm2
	Inherits XtraForm

	'ini berisi baris kode yang digunakan untuk munculkan warning jika jumlah pcs ps2,3,4,5 dan spb amount kurang dari nilai invoice pcs dan spb amount
	Private dtmMulai As Date
	''' <summary>
	''' Reused by PrepareDetailScripts to hold the bundle id of the row being scanned, not a grid
	''' row index.
	''' </summary>
	Private intRowIndex As Integer
	''' <summary>
	''' When set, the validators also require BranchDoId on the header, but only if CodeChars(8)
	''' matches the checked code.
	''' </summary>
	Public blnIsCopyDocument As Boolean
	''' <summary>
	''' Zero makes GetMismatchedItems return no mismatches and skips the invoice-number check in
	''' both validators.
	''' </summary>
	Public shrSalesType As Short
	''' <summary>
	''' Insert mode: switches GetMismatchedItems to comparing grid rows against allocations, makes
	''' PrepareDetailScripts script every row, and makes DeleteSelectedItems also drop allocation
	''' rows.
	''' </summary>
	Private blnIsInsert As Boolean
	''' <summary>
	''' Tax percentage read from the last row priced by ApplyPriceWithTax, kept between calls.
	''' </summary>
	Private cdbSPBPPn As Decimal
	Private strUnitIdOrder As String
	''' <summary>
	''' Name of the grid field holding the unit id; PrepareDetailScripts reads it per row and also
	''' pastes it into the generated update SQL.
	''' </summary>
	Private strColNameUnitId As String
	''' <summary>
	''' Suffix appended to "gtid" to form the table name in the scripts built by
	''' PrepareDetailScripts.
	''' </summary>
	Private strColNameQtyBalance As String
	Private cleByItemData As ProcessingState.ColumnLists
	Private lsdQtyBalance As List(Of String)
	''' <summary>
	''' Accumulates generated SQL scripts; a row in BundleNoteTable stores the index of its script
	''' in this list.
	''' </summary>
	Private lsdQtyBalance_New As List(Of String)
	Private lsdNote As List(Of String)
	''' <summary>
	''' Only its Count is checked here: when it is empty, PrepareDetailScripts skips collecting
	''' bundle ids into ExcludedIds.
	''' </summary>
	Private lsiBundleId_All As List(Of Integer)

	''' <summary>
	''' When logged in, the amount comes from the cached ProductTable row found by primary key, and
	''' a missing row gives Nothing, which becomes 0 as a Decimal. When not logged in, the value
	''' comes from a scalar query on TBeginInfo. Any exception also yields 0, so callers cannot tell
	''' a failure from a zero amount.
	''' </summary>
	Private Function GetRecordAmount(aiRecordId As Integer) As Decimal
		Dim adrRows As DataRow
		Try
			If MainMenuHelper.IsLoggedIn Then
				adrRows = TableLoader.ProductTable.Rows.Find(aiRecordId)
				If adrRows IsNot Nothing Then
					Return CDec(adrRows(CallerVerifier.GetString2(-1143027874)))
				Else
					Return Nothing
				End If
			End If
			Return DataAccess2.ExecuteScalarDecimal("select purpose,max(RecidInv) InvId,Isuse from TBeginInfo where Idm = " + DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144228279), "DQD") + " and recid = " + aiRecordId.ToString)
		Catch
			Return Nothing
		End Try
	End Function

	''' <summary>
	''' Only edits in the column named myHarganoPpn are handled; a value that cannot be converted to
	''' Decimal is dropped silently by the empty Catch.
	''' </summary>
	Private Sub OnPriceCellValueChanged(Sender As Object, e As CellValueChangedEventArgs)
		Dim bdeHargaNo As Decimal
		Try
			If e.Column.Name = "myHarganoPpn" Then
				bdeHargaNo = CDec(e.Value)
				ApplyPriceWithTax(bdeHargaNo, e.RowHandle)
			End If
		Catch

		End Try
	End Sub

	''' <summary>
	''' Divides the price including tax by one plus the row's Ppn percentage and rounds away from
	''' zero to FormLauncher.RoundingDigits. For example, a price of 110 with Ppn 10 gives 110 /
	''' 1.10 = 100, which is written to Harga and kept in AmountE. Ppn is first parsed and rounded
	''' to eight digits.
	''' </summary>
	Public Sub ApplyPriceWithTax(adePriceNet As Decimal, aie As Integer)
		Try
			cdbSPBPPn = AppHelper.ParseRoundedDecimal(ItemsGridView.GetRowCellValue(aie, ItemsGridView.Columns("Ppn")), 8)
			AmountE = Math.Round(adePriceNet / (1 + (cdbSPBPPn / 100)), FormLauncher.RoundingDigits, MidpointRounding.AwayFromZero)
			ItemsGridView.SetRowCellValue(aie, ItemsGridView.Columns("Harga"), AmountE)
		Catch
		End Try
	End Sub

	''' <summary>
	''' Writes the net price into the given row. RecalculateRow then uses the focused row rather
	''' than aie, so the two agree only when the edited row is focused.
	''' </summary>
	Public Sub SetNetPrice(adeprice As Decimal, aie As Integer)
		Try
			ItemsGridView.SetRowCellValue(aie, ItemsGridView.Columns("HargaNetto"), adeprice)
			RecalculateRow(ItemsGridView.FocusedRowHandle)
		Catch
		End Try
	End Sub

	''' <summary>
	''' Sums Qty over every AllocationTable row whose Idx equals the given id. For example, rows
	''' with Idx 5 and quantities 2 and 3 give 5 for id 5. No match gives 0, and an exception also
	''' returns Nothing, which is 0.
	''' </summary>
	Private Function SumAllocatedQty(aidpo As Integer) As Decimal
		Dim drPO As DataRow
		Dim adeQty As Decimal
		Try
			' Nothing assigned to a Decimal starts the sum at 0.
			adeQty = Nothing
			For Each drPO In TableLoader.AllocationTable.Rows
				If drPO("Idx") = aidpo Then
					adeQty += drPO("Qty")
				End If
			Next
			Return adeQty
		Catch
			Return Nothing
		End Try
	End Function

	''' <summary>
	''' Returns the item names that fail the quantity check, one per line; an empty string means
	''' nothing to report. The check is skipped for the RETAIL code, for an existing document with
	''' id 0, and for sales type 0.
	''' </summary>
	Public Function GetMismatchedItems(ByVal aiBeginInitDocId As Integer) As String
		Dim intI As Integer
		Dim strResult As String

		Dim drDetail As SqlDataReader
		Dim rdrDetail As OleDbDataReader

		Try
			If CStr(FormLauncher.CodeChars(0)) = "RETAIL" Then
				Return String.Empty
			End If

			If aiBeginInitDocId = 0 And Not blnIsInsert Then
				Return String.Empty
			End If

			If Me.shrSalesType = 0 Then
				Return String.Empty
			End If

			strResult = String.Empty

			' Insert mode compares each grid row against the in-memory allocations. Otherwise, the
			' stored document's detail rows are read back from the database and two of their
			' columns are compared.
			If blnIsInsert Then
				Dim adeQtyXLS As Decimal, intPOIDXLS As Integer, intDQD As Integer

				For intI = 0 To ItemsGridView.DataRowCount - 1
					' Rows without a POID cannot be checked and jump straight to the next row.
					If AppHelper.IsNullOrEmptyValue(ItemsGridView.GetRowCellValue(intI, ItemsGridView.Columns("POID"))) = True Then
						GoTo NextRow
					End If
					intPOIDXLS = CInt(ItemsGridView.GetRowCellValue(intI, ItemsGridView.Columns("POID")))
					intDQD = CInt(ItemsGridView.GetRowCellValue(intI, ItemsGridView.Columns("DQD")))
					adeQtyXLS = CDec(ItemsGridView.GetRowCellValue(intI, ItemsGridView.Columns("Qty")))

					'cek di tabel DSPB jika poid hasil xls belum ada di out
					Dim intIDRecDPO As Integer
					intIDRecDPO = DataAccess2.ExecuteScalarInt("select recid from model.DSPB where inventoryid = " & CStr(intPOIDXLS) & ";")
					' Only POIDs that already have a DSPB record are checked; for those, the grid
					' Qty must equal the summed allocations for the row's DQD.
					If Convert.ToInt32(intIDRecDPO) > 0 Then
						If Not adeQtyXLS = SumAllocatedQty(intDQD) Then
							strResult += ItemsGridView.GetRowCellValue(intI, ItemsGridView.Columns("itemName")) & vbCrLf
						End If
					End If
NextRow:
				Next

			Else
				' The query text is kept in DataAccess.ControlTypeName and run through whichever
				' provider is active below.
				DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143026572) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143026183), "QD") & " and recid = " & aiBeginInitDocId.ToString & CallerVerifier.GetString2(-1144051193)

				' IsDirty selects the SqlClient reader path; otherwise the OleDb path runs the
				' same query and comparison.
				If DataAccess.IsDirty Then
					drDetail = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
					If drDetail.HasRows Then
						Do While drDetail.Read
							If drDetail("Qty") <> drDetail(CallerVerifier.GetString2(-1143026146)) Then
								strResult += drDetail("itemName") & vbCrLf
							End If
						Loop
					End If
					drDetail.Close()
					drDetail = Nothing
				Else
					rdrDetail = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
					If rdrDetail.HasRows Then
						Do While rdrDetail.Read
							If rdrDetail("Qty") <> rdrDetail(CallerVerifier.GetString2(-1143026146)) Then
								strResult += rdrDetail("itemName") & vbCrLf
							End If
						Loop
					End If
					rdrDetail.Close()
					rdrDetail = Nothing
				End If
			End If

			Return strResult

		Catch ex As Exception
			XtraMessageBox.Show("Process validate qty pcs/amount invoice error: " & ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
			Return String.Empty
		End Try
	End Function

	''' <summary>
	''' Contains no Await, so it runs synchronously and returns a completed task. The checks run in
	''' order, and the first failure shows a message and returns False: no rows, SupplierDocId,
	''' CashBankId, AccountId, the branch DO rule, and then the invoice number in insert mode.
	''' </summary>
	Public Async Function ValidateItemsAsync(isAutoSave As Boolean) As Task(Of Boolean)
		Dim intI As Integer
		Dim astRetEl As TimeSpan
		Try
			astRetEl = Now.Subtract(dtmMulai)
			ReportContext.PrintJobRunner.TimingLog += ", validasi item " & Math.Round(astRetEl.TotalSeconds, 3).ToString & "s"

			If ItemsGridView.DataRowCount = 0 Then
				MessageBox.Show(TranslationModule.Translate("No Row"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
				Return False
			End If

			'validasi master po
			If ProcessingState.PrimaryRecord.SupplierDocId = 0 Then
				MessageBox.Show(TranslationModule.Translate("Pasok SPB tidak boleh Kosong"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
				Return False
			End If

			'validasi Cash Bank
			If ProcessingState.PrimaryRecord.CashBankId = 0 Then
				MessageBox.Show(TranslationModule.Translate("Cash/Bank tidak boleh kosong"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
				Return False
			End If

			'validasi COA
			If ProcessingState.PrimaryRecord.AccountId = 0 Then
				MessageBox.Show(TranslationModule.Translate("COA tidak boleh kosong"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
				Return False
			End If

			If CStr(FormLauncher.CodeChars(8)) = "ITOLL" Then
				If Me.blnIsCopyDocument And ProcessingState.PrimaryRecord.BranchDoId = 0 Then
					MessageBox.Show(TranslationModule.Translate("No. Part DO cabang tidak boleh Kosong"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
					Return False
				End If
			End If

			'validasi jumlah pcs/amount jika beginning invoice
			If Me.blnIsInsert And Me.shrSalesType <> 0 Then
				'validasi document number
				astRetEl = Now.Subtract(dtmMulai)
				ReportContext.PrintJobRunner.TimingLog += ", validateinvno " & Math.Round(astRetEl.TotalSeconds, 3).ToString & "s"
				If Not ValidateInvoiceNumber() Then
					Return False
				End If
				astRetEl = Now.Subtract(dtmMulai)
				ReportContext.PrintJobRunner.TimingLog += ", finish validateinvno " & Math.Round(astRetEl.TotalSeconds, 3).ToString & "s"
			End If

			Dim intEmptyCount As Integer
			'validate row item is null
			intEmptyCount = 0

			' Counts rows with IDQD 0 that still have an itemName. The user may continue; the
			' default button is No, and only an explicit No cancels.
			For intI = 0 To ItemsGridView.DataRowCount - 1
				If ItemsGridView.GetRowCellValue(intI, ItemsGridView.Columns("IDQD")) = 0 And Not (ItemsGridView.GetRowCellValue(intI, ItemsGridView.Columns("itemName")) Is DBNull.Value) Then
					intEmptyCount = intEmptyCount + 1
				End If
			Next
			If intEmptyCount > 0 Then
				Dim intAns As Integer
				intAns = MessageBox.Show("There are " & intEmptyCount.ToString & " row item is empty. Are you sure?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
				If intAns = DialogResult.No Then
					Return False
				End If
			End If

			Return True

		Catch ex As Exception
			Return False
		End Try
	End Function

	''' <summary>
	''' Blocks the save only when CodeChars(0) matches the checked code and GetMismatchedItems lists
	''' items. An exception here returns True, so the save is not blocked.
	''' </summary>
	Private Function ValidateInvoiceNumber() As Boolean
		Dim strResponse As String
		Try

			'validasi document number
			If CStr(FormLauncher.CodeChars(0)) = "ITOLL" Then
				strResponse = GetMismatchedItems(ProcessingState.PrimaryRecord.DocumentId)
				If strResponse.Length > 0 Then
					XtraMessageBox.Show(TranslationModule.Translate("Nomor Internal tidak boleh sama sebagai berikut:") & vbCrLf & strResponse & TranslationModule.Translate(vbCrLf & "Cek kembali nomor internal item tsb."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
					Return False
				End If
			End If
			Return True
		Catch
			Return True
		End Try
	End Function

	''' <summary>
	''' Repeats the checks of ValidateItemsAsync with XtraMessageBox and the _elapsed field. The
	''' empty-row count here covers rows with IDQD 0 and a null itemName, and any answer other than
	''' Yes cancels.
	''' </summary>
	Private Function ValidateBeforeSave() As Boolean
		_elapsed = Now.Subtract(dtmMulai)
		ReportContext.PrintJobRunner.TimingLog += ", estimating time " & Math.Round(_elapsed.TotalSeconds, 3).ToString & "s"

		Dim intC As Integer

		Try
			'validasi row item
			If ItemsGridView.DataRowCount = 0 Then
				XtraMessageBox.Show(TranslationModule.Translate("No Row"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
				Return False
			End If

			'validasi master po
			If ProcessingState.PrimaryRecord.SupplierDocId = 0 Then
				XtraMessageBox.Show(TranslationModule.Translate("Pasok SPB tidak boleh Kosong"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
				Return False
			End If

			'validasi Cash Bank
			If ProcessingState.PrimaryRecord.CashBankId = 0 Then
				XtraMessageBox.Show(TranslationModule.Translate("Cash/Bank tidak boleh kosong"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
				Return False
			End If

			'validasi COA
			If ProcessingState.PrimaryRecord.AccountId = 0 Then
				XtraMessageBox.Show(TranslationModule.Translate("COA tidak boleh kosong"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Information)
				Return False
			End If

			If CStr(FormLauncher.CodeChars(8)) = "ITOLL" Then
				If Me.blnIsCopyDocument And ProcessingState.PrimaryRecord.BranchDoId = 0 Then
					XtraMessageBox.Show(TranslationModule.Translate("No. Part DO cabang tidak boleh Kosong"), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
					Return False
				End If
			End If


			If Me.blnIsInsert And Me.shrSalesType <> 0 Then
				'validasi document number
				_elapsed = Now.Subtract(dtmMulai)
				ReportContext.PrintJobRunner.TimingLog += ", validateinvno " & Math.Round(_elapsed.TotalSeconds, 3).ToString & "s"
				If Not ValidateInvoiceNumber() Then
					Return False
				End If
				_elapsed = Now.Subtract(dtmMulai)
				ReportContext.PrintJobRunner.TimingLog += ", finish validateinvno " & Math.Round(_elapsed.TotalSeconds, 3).ToString & "s"
			End If

			Dim intEmptyCount As Integer, intAns As Integer
			'validate row item is null
			intEmptyCount = 0

			For intC = 0 To ItemsGridView.DataRowCount - 1
				If ItemsGridView.GetRowCellValue(intC, ItemsGridView.Columns("IDQD")) = 0 And ItemsGridView.GetRowCellValue(intC, ItemsGridView.Columns("itemName")) Is DBNull.Value Then
					intEmptyCount = intEmptyCount + 1
				End If
			Next

			If intEmptyCount > 0 Then
				intAns = XtraMessageBox.Show("There are " & intEmptyCount.ToString & " row item is empty. Are you sure?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
				If intAns <> DialogResult.Yes Then
					Return False
				End If
			End If

			Return True

		Catch
			Return False
		End Try
	End Function

	''' <summary>
	''' Stamps the current date and time on the header. When BaseAmount is positive and ExtraAmount
	''' is zero, PaidAmount is raised to at least BaseAmount, and BalanceAmount becomes PaidAmount
	''' minus DiscountAmount. For example, Base 100, Paid 80 and Discount 5 give Paid 100 and
	''' Balance 95.
	''' </summary>
	Public Sub UpdateTotals()
		Try
			ProcessingState.PrimaryRecord.TransDate = CDate(AppHelper.GetTodayShortDate())
			ProcessingState.PrimaryRecord.TransTime = AppHelper.GetTimeOfDayText()
			If ProcessingState.PrimaryRecord.BaseAmount > 0 And ProcessingState.PrimaryRecord.ExtraAmount = 0 Then
				If ProcessingState.PrimaryRecord.PaidAmount < ProcessingState.PrimaryRecord.BaseAmount + ProcessingState.PrimaryRecord.ExtraAmount Then ProcessingState.PrimaryRecord.PaidAmount = ProcessingState.PrimaryRecord.BaseAmount + ProcessingState.PrimaryRecord.ExtraAmount
				ProcessingState.PrimaryRecord.BalanceAmount = ProcessingState.PrimaryRecord.PaidAmount - ProcessingState.PrimaryRecord.DiscountAmount
			End If

			' SupplyNote is held in a String local despite the Boolean-style prefix, so that
			' LoadRecord cannot overwrite it when a posted record is reloaded.
			Dim blnSavePasokSPB As String = ProcessingState.PrimaryRecord.SupplyNote
			If ProcessingState.PrimaryRecord.IsPosted Then LoadRecord(False, True)
			ProcessingState.PrimaryRecord.SupplyNote = blnSavePasokSPB
		Catch

		End Try
	End Sub

	''' <summary>
	''' A document id of 0 exits at once with the default result of False. Otherwise a T-SQL check
	''' raises a severity-16 error when both nested NOT EXISTS conditions hold, and the rest runs
	''' only when RunScriptsWithBarItem returns True. The user's answer then picks the next step:
	''' Yes refreshes the report, No exports and then imports a non-empty result, and Cancel does
	''' nothing.
	''' </summary>
	Private Async Function ConfirmAndSaveAsync2(adeTotalQtyCheck As Boolean) As Task(Of Boolean)
		Try
			If ProcessingState.PrimaryRecord.DocumentId = 0 Then
				MessageBox.Show("No SPB kosong. Cek External No", TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
				Exit Function
			End If

			'validasi external no spb
			Dim strListSQL As New List(Of String)
			strListSQL.Add(String.Format("IF NOT EXISTS (SELECT RECID FROM model.DSPB a WHERE a.InventoryId = {0} AND a.Status = 1)" & vbCrLf &
				   "IF NOT EXISTS (SELECT RECID FROM model.DSPB a WHERE a.Id = {0} AND a.Created > '20210801')" & vbCrLf &
				   "BEGIN" & vbCrLf &
				   vbTab & "RAISERROR (N'Invalid external no', 16, 1)" & vbCrLf &
				   "END", ProcessingState.PrimaryRecord.DocumentId))

			' The script runs with a 30-second timeout; the RAISERROR in it is what makes this
			' call return something other than True.
			If DataAccess2.RunScriptsWithBarItem(Me, strListSQL, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True) Then

				SalesReports.ProcessIdRecord(ProcessingState.PrimaryRecord.SupplierDocId)

				If ItemsGridView.DataRowCount > 0 Then
					Dim intAns As Integer = MessageBox.Show(String.Format("Proses save data akan menyimpan sebanyak {0} baris pada tabel dgtid. Lanjutkan?", ItemsGridView.DataRowCount), "Info", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
					' Cancel falls through and does nothing.
					If intAns = Windows.Forms.DialogResult.Yes Then 'if yes
						ServiceRegistry.GetMainForm2().RefreshReport()
					ElseIf intAns = Windows.Forms.DialogResult.No Then 'if no
						Dim strResponse As String = ExportReport()
						If strResponse.Length > 0 Then ImportFile(strResponse)
					End If
				End If
			End If

		Catch ex As Exception
			GridHelper.ShowTimedAlert("Error applysave: " & ex.Message.ToString, 10000)
		End Try
	End Function

	''' <summary>
	''' Follows the same flow as ConfirmAndSaveAsync2. The script raises an error if a DSPB row for
	''' the document exists with batalprint unset, treating null as 0, or if a linked FPN retail row
	''' is blocked.
	''' </summary>
	Private Sub PushSupplyDocument()
		Try
			If ProcessingState.PrimaryRecord.DocumentId = 0 Then
				XtraMessageBox.Show("No pasok SPB kosong. Cek No SPB", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Exit Sub
			End If

			'validasi pasok spb
			Dim strListSQL As New List(Of String)
			strListSQL.Add(String.Format("if exists (SELECT a.recid FROM model.DSPB a WHERE a.inventoryid = {0} and isnull(a.batalprint,0) = 0)" & vbCrLf &
				"begin raiserror ('Cannot cancel pasok spb number. Pasok SPB document has already exists',16,1) end" & vbCrLf &
				"if exists (select a.recid from app.T$C$FPNRetail a inner join dc$dumFPNRetail b on a.RECID = b.FPNINVOICERECID where b.IDX = {0} and a.Blocked = 1)" & vbCrLf &
				"begin raiserror ('Pasok SPB document already posted. Cannot update document',16,1) end", ProcessingState.PrimaryRecord.DocumentId))

			If DataAccess2.RunScriptsWithProgressAndSql(Me, strListSQL, 30, Nothing, 2, False, Nothing, String.Empty, Nothing, True, String.Empty) Then
				SalesReports.ProcessIdRecord(ProcessingState.PrimaryRecord.SupplierDocId)

				If ItemsGridView.DataRowCount > 0 Then
					Dim intR As Integer = XtraMessageBox.Show(String.Format("Pasok SPB number sudah tercipta dengan jumlah unit sebanyak {0}. Apakah Anda ingin push data ke PO tsb?", ItemsGridView.DataRowCount),
						"Info", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

					If intR = DialogResult.Yes Then
						ServiceRegistry.GetMainForm2().RefreshReport()
					ElseIf intR = DialogResult.No Then
						Dim strResponse As String
						strResponse = ExportReport()
						If strResponse.Length > 0 Then Me.ImportFile(strResponse)
					End If
				End If

			End If

		Catch ex As Exception
			GridHelper.ShowTimedAlert("Error:" + ex.Message.ToString, 10000)

		End Try
	End Sub

	Public Sub OpenItemEditor(ByVal aiItemId As Integer)
		Try
			' The editor is only created when ActivateOwnedForm returns False. The detail and unit
			' ids are looked up from ItemTable by item id, and the single-item flag is ItemCount =
			' 1.
			If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144845647)) Then
				Dim intDetailId As Integer = SqlClauseBuilder.FindIntValue(TableLoader.ItemTable, CallerVerifier.GetString2(-1144027907), aiItemId)
				Dim intUnitId As Integer = CInt(SqlClauseBuilder.FindRowValue(TableLoader.ItemTable, CallerVerifier.GetString2(-1143046872), aiItemId))
				Dim frmEditor As New DataEditorForm(ProcessingState.PrimaryRecord.DocumentId, ProcessingState.PrimaryRecord.SupplierDocId, 1, aiItemId, intDetailId, CBool(IIf(ItemCount = 1, True, False)), AmountE, ProcessingState.PrimaryRecord.DocumentId, True, String.Empty, intUnitId)
				' As an owned form, the editor stays above this form and closes with it.
				Me.AddOwnedForm(frmEditor)
				frmEditor.Show()
			End If
		Catch ex As Exception
			GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143046292) + ex.Message.ToString, 10000)
		End Try
	End Sub

	Private Sub OnSaveButtonClick(sender As Object, e As EventArgs) Handles SaveButton.Click
		Try
			' Disabling the button blocks a second click while ApplySettings runs, and Finally
			' re-enables it even if ApplySettings throws.
			SaveButton.Enabled = False
			ApplySettings()
		Catch
		Finally
			SaveButton.Enabled = True
		End Try
	End Sub

	''' <summary>
	''' Appends the record id to a fixed query and reads only the first row into PoId and GroupCode.
	''' When no row comes back, both keep their previous values. IsDirty chooses between the
	''' SqlClient and OleDb readers.
	''' </summary>
	Private Sub LoadPoInfo(aiRecordId As Integer)
		Try
			CachedText = CallerVerifier.GetString2(-1143024498) & CStr(aiRecordId) & ";"
			If DataAccess.IsDirty Then
				Dim cmdCari As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, CachedText, True)
				If cmdCari.HasRows Then
					cmdCari.Read()
					ProcessingState.PrimaryRecord.PoId = CInt(cmdCari(CallerVerifier.GetString2(-1144105497)))
					ProcessingState.PrimaryRecord.GroupCode = CStr(cmdCari(CallerVerifier.GetString2(-1144104207)))
				End If
				cmdCari.Close()
				cmdCari = Nothing
			Else
				Dim rdrCari As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, CachedText, True)
				If rdrCari.HasRows Then
					rdrCari.Read()
					ProcessingState.PrimaryRecord.PoId = CInt(rdrCari(CallerVerifier.GetString2(-1144105497)))
					ProcessingState.PrimaryRecord.GroupCode = CStr(rdrCari(CallerVerifier.GetString2(-1144104207)))
				End If
				rdrCari.Close()
				rdrCari = Nothing
			End If
		Catch ex As Exception
			GridHelper.ShowTimedAlert("Get po data error:" + ex.Message.ToString, 10000)
		End Try
	End Sub

	''' <summary>
	''' Builds one SQL script per grid row that needs saving. Rows are scripted when they are Added,
	''' in insert mode, or with a unit id of 0, and Modified rows with a positive unit id are
	''' scripted too. Unchanged rows outside insert mode are skipped. When blnReset is True, the
	''' script list and bundle notes are cleared first, but ExcludedIds is cleared on every call.
	''' </summary>
	Private Sub PrepareDetailScripts(ByVal blnReset As Boolean)
		Dim intC As Integer, intH As Integer, intRowCount As Integer
		Dim rIndex As Integer

		Try

			'check data initial
			intRowCount = ItemsGridView.DataRowCount

			'clear related data grid
			If blnReset Then
				lsdQtyBalance_New.Clear()
				TableLoader.BundleNoteTable.Clear()
			End If

			ExcludedIds.Clear()

			For intC = 0 To intRowCount - 1
				CurrentRow = ItemsGridView.GetDataRow(intC)
				'cek apakah inbundle atau langsung item?
				If lsiBundleId_All.Count > 0 Then
					' Bundle ids are collected only when lsiBundleId_All is non-empty; a missing
					' or zero id is not added.
					intRowIndex = AppHelper.ToInt32Safe(ItemsGridView.GetRowCellValue(intC, "itemBundleId"))
					If intRowIndex > 0 Then
						ExcludedIds.Add(intRowIndex)
					End If
				End If

				If CurrentRow.RowState <> DataRowState.Unchanged Or blnIsInsert Then
					rIndex = AppHelper.ToInt32Safe(ItemsGridView.GetRowCellValue(intC, ItemsGridView.Columns.ColumnByFieldName(strColNameUnitId)))

					If CurrentRow.RowState = DataRowState.Added Or blnIsInsert Or rIndex = 0 Then

						GridHelper.GetRowValuesByFields(ItemsGridView, intC, _columnNames, lsdQtyBalance)
						lsdQtyBalance_New.Add(GridHelper.BuildUpdateScript(ItemsGridView, strColNameQtyBalance, strColNameUnitId, cleByItemData, _columnNames, lsdQtyBalance, CustomerList, lsdNote, False))

						'Generate Grid Bundle
						If CStr(FormLauncher.CodeChars(0)) = "ITOLL" And blnIsInsert Then
							' Adds one note per allocation whose Idx matches the row's bundleid.
							' The note reads "No PO <poid> - <BruttoQty> - <Qty>", and a BruttoQty
							' of 0 is written as "1 pcs".
							For Each drowB As DataRow In TableLoader.AllocationTable.Rows
								If drowB("Idx") = CurrentRow("bundleid") Then

									Dim snote_bundle As String = "No PO " & drowB("poid").ToString & " - "
									If drowB("BruttoQty") = 0 Then
										snote_bundle = snote_bundle & "1 pcs"
									Else
										snote_bundle = snote_bundle & drowB("BruttoQty").ToString()
									End If
									Dim drRetur As DataRow
									snote_bundle = snote_bundle & " - " & AppHelper.NormalizeDecimalPoint(CStr(drowB("Qty"))) & vbCrLf
									drRetur = TableLoader.BundleNoteTable.NewRow
									' Stores the index of the script just added, linking this note
									' to its script in lsdQtyBalance_New.
									drRetur(CallerVerifier.GetString2(-1144518795)) = lsdQtyBalance_New.Count - 1
									drRetur(CallerVerifier.GetString2(-1144518844)) = snote_bundle
									TableLoader.BundleNoteTable.Rows.Add(drRetur)

								End If
							Next

						End If

					ElseIf CurrentRow.RowState = DataRowState.Modified And Not blnIsInsert Then
						If rIndex > 0 Then
							DataAccess2.FillListFromReader(GroupList, strUnitIdOrder, _columnNames, strColNameUnitId, rIndex, String.Empty, 10)
							GridHelper.GetRowValuesByFields(ItemsGridView, intC, _columnNames, lsdQtyBalance)
							lsdQtyBalance_New.Add(GridHelper.BuildInsertScript(ItemsGridView, strColNameQtyBalance, strColNameUnitId, rIndex, cleByItemData, _columnNames, GroupList, lsdQtyBalance, False))
						End If
					End If
				End If
			Next

			' Appends one update per selected key, targeting the table "gtid" plus
			' strColNameQtyBalance and matching rows with tid 90000212 and x8 equal to the key.
			For intH = 0 To _selectedKeys.Count - 1
				lsdQtyBalance_New.Add("update gtid" & strColNameQtyBalance & " set tid = 90000212 " & vbCrLf &
										  "where clid  = " & strColNameUnitId & vbCrLf &
										  "and tid = 90000212 and  x8 = " & _selectedKeys(intH))
			Next

		Catch ex As Exception
			GridHelper.ShowTimedAlert("Error initializeData:" + ex.Message.ToString, 10000)
		End Try
	End Sub

	''' <summary>
	''' Returns True when at least one row was deleted. The value in each deleted row's first column
	''' is added to lsdItem, skipping nulls.
	''' </summary>
	Public Function DeleteSelectedItems(aii As GridView, ByRef lsdItem As List(Of String), ByVal asdKey As String) As Boolean
		Dim intC As Integer, drDetail As DataRow, blnGridChanged As Boolean
		Try
			blnGridChanged = False
			' Selected rows are copied out before any deletion, because deleting changes the
			' view's selection and row handles. Group rows leave Nothing slots, which are skipped
			' below.
			Dim afDetailRow(aii.SelectedRowsCount - 1) As DataRow
			For intC = 0 To aii.SelectedRowsCount - 1
				If Not aii.IsGroupRow(aii.GetSelectedRows()(intC)) Then afDetailRow(intC) = aii.GetDataRow(aii.GetSelectedRows()(intC))
			Next

			' BeginSort and EndSort hold back view re-sorting while rows are deleted, and Finally
			' ends it even on error.
			aii.BeginSort()
			Try
				For Each drDetail In afDetailRow
					If drDetail IsNot Nothing Then
						If Not drDetail.Item(0) Is DBNull.Value Then lsdItem.Add(CStr(drDetail.Item(0)))
						Dim objKey As Object = Nothing
						' DQD is read before Delete, because a deleted DataRow no longer exposes
						' its current values.
						If blnIsInsert Then objKey = drDetail("DQD")
						drDetail.Delete()
						blnGridChanged = True

						'initial data status saat ini delete
						If blnIsInsert Then
							Try
								' In insert mode, the allocation rows keyed by this DQD are
								' removed as well; a failure here is ignored so the remaining rows
								' still get deleted.
								GridHelper.DeleteRowsByKey(TableLoader.AllocationTable, CInt(objKey))
							Catch
							End Try

						End If
					End If
				Next
			Finally
				aii.EndSort()
			End Try

			Return blnGridChanged
		Catch
			Return False
		End Try
	End Function
End Class
