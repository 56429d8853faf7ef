' Runs a fixed sequence of pre-save checks against the header editors, lookups and LinesGridView
' rows, and can reset the form for a new transaction. ValidateTransaction returns False at the
' first check that fails, or at the first prompt the user does not answer Yes, after showing a
' message; it returns True only when every check passes. CountZeroNetQuantityLines and
' CountInsufficientStockLines scan the line grid and supply the counts shown in two of those
' prompts. The latter runs one stock-balance query per line and uses StockDirection to give each
' line's effect its sign. The fields declared here switch groups of checks on or off.
' OnNewItemClick either offers to save pending changes or puts the form into new-record state, and
' writes to the pole display afterwards when that is enabled.
Imports System.Data.Odbc
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.ServerMode
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.Utils.Text
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Text.TextGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Printing.Core
Imports DevExpress.Utils.Menu
Imports Microsoft.VisualBasic
Imports DevExpress.XtraBars.ToolbarForm
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.Base

Partial Public NotInheritable Class RecordEditForm5
    Inherits XtraForm

    ''' <summary>
    ''' When True and numbering is not automatic, ValidateTransaction runs the duplicate-count query
    ''' and blocks a new record whose count is above zero.
    ''' </summary>
    Private _checkDuplicateCode As Boolean

    ''' <summary>
    ''' Behaves like Flag30: DatePicker01 must then hold a date, and the change-reason checks are
    ''' skipped.
    ''' </summary>
    Private _isAdjustment As Boolean

    ''' <summary>
    ''' Zero skips both the child check and the insufficient-stock count. Otherwise it multiplies
    ''' each line's net unit value in CountInsufficientStockLines. For example, with -1 and a net
    ''' value of 5 the test is balance - (5 × -1 × -1) = balance - 5, while with +1 it becomes
    ''' balance + 5.
    ''' </summary>
    Public StockDirection As Short

    ''' <summary>
    ''' When True, the transaction-number check and the duplicate check are both skipped.
    ''' </summary>
    Private _isAutoNumbered As Boolean

    ''' <summary>
    ''' When True, LookupEditor01 must hold a valid value before saving.
    ''' </summary>
    Private _requireCostCenter As Boolean

    ''' <summary>
    ''' Checks run in a fixed order and the first failure returns at once, so the user sees one
    ''' message per attempt. Each confirmation prompt defaults to its second button, and any answer
    ''' other than Yes, including Cancel, stops the save.
    ''' </summary>
    Private Function ValidateTransaction() As Boolean
        Try
            ' The stored procedure is only queried when this setting equals 1.
            If DataAccess.SettingsKey.GetValue("IsMinusQtyFoundSHD", False) = 1 Then
                If DataAccess2.ExecuteScalarBool("EXEC HasNegativeQtyLines " & _selectedId.ToString) Then
                    XtraMessageBox.Show(TranslationModule.Translate("Please check whether -ve stock is permitted in the system settings before proceed."), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If


            ' IsDate accepts any value convertible to a date, so DBNull or free text fails here.
            If Not IsDate(StartDateEdit.EditValue) Then
                XtraMessageBox.Show(TranslationModule.Translate("Invalid Document Date !"), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' The adjustment date is required when either Flag30 or _isAdjustment is set.
            If Flag30 Or _isAdjustment Then
                If Not IsDate(DatePicker01.EditValue) Then
                    XtraMessageBox.Show(TranslationModule.Translate("Invalid adjustment date !"), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
            End If

            If Not GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Invalid transaction code !"), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(PrefixLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Invalid transaction prefix !"), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(CategoryLookUp2, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Invalid external reference number !"), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateLookUpEdit(RegionLookUp2, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Invalid stock location selected !"), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' With manual numbering, an empty number and the literal "0" are both rejected.
            If Not _isAutoNumbered Then
                If NameTextEdit2.Text.Length = 0 Or NameTextEdit2.Text = "0" Then
                    XtraMessageBox.Show(TranslationModule.Translate("Invalid transaction number !"), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
            End If


            ' VB And does not short-circuit, so EmailTextEdit.Text is converted even when the
            ' lookup is valid. Empty or non-numeric text throws, and the outer Catch reports the
            ' exception as a failure.
            If Not GridHelper.ValidateLookUpEdit(RegionLookUp, String.Empty, False, False) And Convert.ToDecimal(EmailTextEdit.Text) <> Decimal.Zero Then
                XtraMessageBox.Show(TranslationModule.Translate("Please select a customer !"), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                RegionLookUp.ShowPopup()
                Return False
            End If

            If Not GridHelper.ValidateLookUpEdit(StatusLookUp, String.Empty, False, False) And Convert.ToDecimal(TextEditor01.Text) <> Decimal.Zero Then
                XtraMessageBox.Show(TranslationModule.Translate("Please select a customer !"), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                StatusLookUp.ShowPopup()
                Return False
            End If

            ' At least one of RegionLookUp and StatusLookUp must be valid, even when both amounts
            ' are zero.
            If Not GridHelper.ValidateLookUpEdit(RegionLookUp, String.Empty, False, False) And Not GridHelper.ValidateLookUpEdit(StatusLookUp, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Please select a customer and a posting account !"), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' A transaction with no data rows in LinesGridView cannot be saved.
            If LinesGridView.DataRowCount = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Please add a valid item to the transaction line !"), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If _requireCostCenter And Not GridHelper.ValidateLookUpEdit(LookupEditor01, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Invalid cost center selected !"), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' Saving is blocked only when SentinelValue equals this fixed value, the character at
            ' index 7 of CodeChars is "Y" and CheckActivation returns True.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "Y" Then
                If MainMenuHelper.CheckActivation() Then
                    XtraMessageBox.Show(TranslationModule.Translate("Saving is not permitted for the current license."), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            ' The upper bound depends on DataAccess.IsDirty: Long.MaxValue when it is set and
            ' Integer.MaxValue otherwise. For example, 3000000000 passes only with the flag set.
            ' Non-numeric text throws into the outer Catch.
            If NameTextEdit2.Text.Length > 0 Then
                If DataAccess.IsDirty Then
                    If Convert.ToDecimal(NameTextEdit2.Text) > Long.MaxValue Then
                        XtraMessageBox.Show(TranslationModule.Translate("Invalid transaction number !") & " transaction number is too large.", TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                Else
                    If Convert.ToDecimal(NameTextEdit2.Text) > Integer.MaxValue Then
                        XtraMessageBox.Show(TranslationModule.Translate("Invalid transaction number !") & " transaction number is too large.", TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                End If
            End If
            ' Only new records with a nonzero StockDirection consult CanProceedWithChildren.
            If _isNewRecord2 And StockDirection <> 0 Then
                If Not CanProceedWithChildren(True) Then
                    Return False
                End If
            End If
            ' Plate numbers EDT and EDQ skip both the total comparison and the aggregation prompt.
            If Not (PlateNumber = "EDT" Or PlateNumber = "EDQ") Then
                Dim lineTotal As Decimal
                Try

                    ' Only the amounts whose lookup is valid are added. For example, 60 in
                    ' EmailTextEdit and 40 in TextEditor01 give 100.
                    lineTotal = 0.0
                    If GridHelper.ValidateLookUpEdit(RegionLookUp, String.Empty, False, False) Then lineTotal = lineTotal + Convert.ToDecimal(EmailTextEdit.Text)
                    If GridHelper.ValidateLookUpEdit(StatusLookUp, String.Empty, False, False) Then lineTotal = lineTotal + Convert.ToDecimal(TextEditor01.Text)

                    ' Both sides are compared as absolute values rounded to 2 places, so -100
                    ' against 100 matches, while 99.5 against 100 prompts. A line total of zero
                    ' never prompts.
                    If Math.Round(Math.Abs(QuantityTextEdit3.EditValue), 2) <> Math.Round(Math.Abs(lineTotal), 2) And Math.Abs(lineTotal) > Decimal.Zero Then
                        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Transaction total mismatch detected. Reported total value ({0}) differs from entered line balances total value ({1}). Allow ?"), QuantityTextEdit3.Text, lineTotal), TranslationModule.Translate("Continue to save ?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                            Return False
                        End If
                    End If
                Catch ex As Exception
                    ' An error here is only shown, and validation continues with the next check
                    ' instead of returning False.
                    XtraMessageBox.Show("Unable to validate total line value, error encountered. " & ex.Message.ToString, TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                ' When Code04 is 3, CountZeroNetQuantityLines is called twice, once for the test
                ' and once for the message text, so the grid is scanned twice.
                If Code04 = 3 Then
                    If CountZeroNetQuantityLines() > 0 Then
                        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Line products maybe of same code but with different unit value. Count = {0}. Add aggregated lines ?"), CountZeroNetQuantityLines()), TranslationModule.Translate("Continue to save ?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                            Return False
                        End If
                    End If
                End If
            End If
            ' When Code05 is 3 and StockDirection is nonzero, the count is computed once and
            ' reused in the message. An error count of 1 from CountInsufficientStockLines also
            ' raises this prompt.
            If Code05 = 3 And StockDirection <> 0 Then
                Dim insufficientCount As Integer = CountInsufficientStockLines()
                If insufficientCount > 0 Then
                    If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Negative stock: {0} transaction lines could not be validated or items have insufficient stock. Allow line(s) with insufficient stock ?"), insufficientCount), TranslationModule.Translate("Insufficient Stock Found"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                        Return False
                    End If
                End If
            End If

            ' A new record may not carry a folio or management reference number, and "0" counts as
            ' empty here.
            If _isNewRecord2 Then
                If CodeTextEdit.Text.Length > 0 And CodeTextEdit.Text <> "0" Then
                    XtraMessageBox.Show(TranslationModule.Translate("Cannot enter booking folio number while saving new transaction !"), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
                If NameTextEdit.Text.Length > 0 And NameTextEdit.Text <> "0" Then
                    XtraMessageBox.Show(TranslationModule.Translate("Cannot enter management booking reference number while saving new transaction !"), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
            End If

            ' Which query text is used depends on whether SalesPersonLookUp is empty. The text
            ' goes into the shared DataAccess.ControlTypeName and runs as a scalar count. Only new
            ' records are blocked by a positive count, and ApplyNumbering(False) runs before
            ' returning.
            If _checkDuplicateCode And Not _isAutoNumbered Then
                If SalesPersonLookUp.EditValue = String.Empty Then
                    DataAccess.ControlTypeName = "Please enter a valid sales code with prefix " & CategoryLookUp2.EditValue & " and number " & NameTextEdit2.EditValue & " ."
                Else
                    DataAccess.ControlTypeName = "Please enter a valid sales code with prefix " & CategoryLookUp2.EditValue & " and code " & SalesPersonLookUp.EditValue & " before running this option." & NameTextEdit2.EditValue & " ."
                End If
                Dim duplicateCount As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                If _isNewRecord2 And duplicateCount > 0 Then
                    XtraMessageBox.Show(TranslationModule.Translate("Please enter a valid default sales code before running this option."), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ApplyNumbering(False)
                    Return False
                End If
            End If

            ' The change-reason checks apply only when ActiveFilterCount is positive,
            ' DataAccess.IsDirty is set, and neither Flag30 nor _isAdjustment is set.
            If FormLauncher.ActiveFilterCount > 0 And DataAccess.IsDirty And Not (Flag30 Or _isAdjustment) Then
                If Not GridHelper.ValidateSearchLookUpEdit(SecondLookUpEdit, String.Empty, False, False) Then
                    XtraMessageBox.Show(TranslationModule.Translate("Please enter the required transaction change or alteration reason."), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
                ' With a nonempty LocationCode, every line must have a DbCs value. The message
                ' reports the zero-based row index of the first line without one.
                If FormLauncher.LocationCode.Length > 0 Then
                    For rowIndex = 0 To LinesGridView.DataRowCount - 1
                        If AppHelper.IsNullOrEmptyValue(LinesGridView.GetRowCellValue(rowIndex, LinesGridView.Columns("DbCs"))) Then
                            XtraMessageBox.Show(TranslationModule.Translate("Line transaction of doc. code '" & rowIndex.ToString & "' is reporting " & FormLauncher.LocationCode & "!"), TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return False
                        End If
                    Next
                End If
            End If


            ' Only lines whose Qty is 0 and whose TransactionResultCode is DBNull are counted. A
            ' zero-quantity line that has a result code passes silently.
            If Not (PlateNumber = "EDT" Or PlateNumber = "EDQ") Then
                Dim zeroQtyCount As Integer = 0
                For rowIndex = 0 To LinesGridView.DataRowCount - 1
                    If LinesGridView.GetRowCellValue(rowIndex, LinesGridView.Columns("Qty")) = 0 And LinesGridView.GetRowCellValue(rowIndex, LinesGridView.Columns("TransactionResultCode")) Is System.DBNull.Value Then
                        zeroQtyCount = zeroQtyCount + 1
                    End If
                Next
                If zeroQtyCount > 0 Then
                    If XtraMessageBox.Show("There are " & zeroQtyCount.ToString & " zero quantity transaction line(s). Please note: Enter '0' value quantity transaction line(s) or line(s) without unit value will not impact line balance. " & vbCr & vbCr & "Proceed with saving ?", "Continue to save ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                        Return False
                    End If
                End If
            End If

            ' This group applies when the plate number is EDR or HasSelection is True.
            If PlateNumber = "EDR" Or HasSelection Then
                If Not GridHelper.ValidateLookUpEdit(LookupEditor01, String.Empty, False, False) Then
                    XtraMessageBox.Show("Please select a valid posting account.", "Transaction Validation !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                If SourceComboBox.Text.Length = 0 Then
                    XtraMessageBox.Show("Please select a valid cost-center based on current system config requirement.", "Transaction Validation !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    SourceComboBox.ShowPopup()
                    Return False
                End If
                ' GetColumnValue reads the EnforceLinkedRecC column of the row selected in
                ' LookupEditor01. A value of 19 makes FilterTextEdit text mandatory.
                If LookupEditor01.GetColumnValue("EnforceLinkedRecC") = 19 And FilterTextEdit.Text.Length = 0 Then
                    XtraMessageBox.Show("Please enter a valid external reference number before save. Reporting account requires proper external reference number entry for easy identification. Please enter properly.", "Transaction Validation !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                If InvoiceModels.Print.reverseDeliveryNote Then
                    Dim deliveryNoteDate As String = DataAccess2.ExecuteScalarString(String.Format("SELECT MIN(DocDate) FROM DeliveryNotes WHERE AccountId='{0}'", Convert.ToString(LookupEditor01.EditValue).Replace("'", "''")))
                    ' The earliest DocDate comes back as text and is compared with "19000101" as a
                    ' string, so the ordering is by characters rather than by date.
                    If deliveryNoteDate < "19000101" Then
                        XtraMessageBox.Show("Please enter the original delivery note with this system date config.", "Transaction Validation !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If

                ' The two stock options cannot both be checked; at most one may be chosen.
                If LoggingCheck.Checked And NegativeStockCheck.Checked Then
                    XtraMessageBox.Show("Please select logic for the current transaction from the provided stock validation options(s).", "Transaction Validation !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            ' EDO and EDP require a valid LanguageLookUp. A value of 7 also requires text in
            ' SearchTextEdit.
            If {"EDO", "EDP"}.Contains(PlateNumber) Then
                If Not GridHelper.ValidateLookUpEdit(LanguageLookUp, String.Empty, False, False) Then
                    XtraMessageBox.Show("Please select a valid labour detail staff.", "Transaction Validation !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                If LanguageLookUp.EditValue = 7 And String.IsNullOrEmpty(SearchTextEdit.Text) Then
                    XtraMessageBox.Show("Please add a valid transaction detail required for your labor detail reported.", "Transaction Validation !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If
            ' Reached only when every check passed and every prompt was answered Yes.
            Return True

        Catch ex As Exception
            ' Any uncaught exception, such as a failed text-to-Decimal conversion above, is
            ' reported and treated as a failed validation.
            XtraMessageBox.Show("Unable to validate transaction. Error encountered. " & ex.Message.ToString, TranslationModule.Translate("Transaction Validation !"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Counts lines whose QtyN value rounds to zero at 8 decimal places. On an exception the Catch
    ''' falls through to Return Nothing, which is 0 for an Integer, so callers then see no such
    ''' lines.
    ''' </summary>
    Private Function CountZeroNetQuantityLines() As Integer
        Try
            Dim zeroCount As Integer
            zeroCount = 0
            For rowIndex = 0 To LinesGridView.DataRowCount - 1
                If AppHelper.ParseRoundedDecimal(LinesGridView.GetRowCellValue(rowIndex, LinesGridView.Columns("QtyN")), 8) = Decimal.Zero Then
                    zeroCount = zeroCount + 1
                End If
            Next
            Return zeroCount
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' For each line with an OSI value, this fetches the stock balance, filtered by RegionLookUp2
    ''' when it is valid. It subtracts the line's signed net value and counts results below zero
    ''' after rounding to 3 places. Lines without an OSI value are never counted.
    ''' </summary>
    Private Function CountInsufficientStockLines() As Integer
        Dim insufficientCount As Integer
        Try
            insufficientCount = 0
            Dim stockBalance As Decimal
            For rowIndex = 0 To LinesGridView.DataRowCount - 1
                If Not AppHelper.IsNullOrEmptyValue(LinesGridView.GetRowCellValue(rowIndex, LinesGridView.Columns("OSI"))) Then
                    Dim productId As Integer = LinesGridView.GetRowCellValue(rowIndex, LinesGridView.Columns("OSI"))
                    If GridHelper.ValidateLookUpEdit(RegionLookUp2, String.Empty, False, False) Then
                        stockBalance = DataAccess2.ExecuteScalarDecimal("TotalPeriodicStockBalanceByProduct @DocDate ='" & productId.ToString & "' and product='" & Convert.ToString(RegionLookUp2.EditValue).Replace("'", "''") & "'")
                    Else
                        stockBalance = DataAccess2.ExecuteScalarDecimal("TotalPeriodicStockBalanceByProduct @DocDate ='" & productId.ToString & "'")
                    End If
                    Dim unitValue As Decimal = AppHelper.ParseRoundedDecimal(LinesGridView.GetRowCellValue(rowIndex, LinesGridView.Columns("UnitValue")), 8)

                    ' Reset for every line. For existing records it takes the stored UnitValue of
                    ' the same LineId, so only the difference from the saved line is tested.
                    Amount12 = 0.0
                    If Not _isNewRecord2 Then
                        If Not AppHelper.IsNullOrEmptyValue(LinesGridView.GetRowCellValue(rowIndex, LinesGridView.Columns("LineId"))) Then Amount12 = DataAccess2.ExecuteScalarDecimal("SELECT UnitValue FROM TransactionLines WHERE LineId='" & LinesGridView.GetRowCellValue(rowIndex, LinesGridView.Columns.ColumnByFieldName("LineId")).ToString.Replace("'", "''") & "'")
                    End If
                    ' Example with StockDirection -1: a balance of 3, a unit value of 5 and a
                    ' stored value of 2 give 3 - (3 × -1 × -1) = 0, which is not counted. A unit
                    ' value of 6 gives -1, which is counted.
                    If Math.Round(stockBalance - ((unitValue - Amount12) * StockDirection * -1), 3, MidpointRounding.AwayFromZero) < 0 Then
                        insufficientCount = insufficientCount + 1
                    End If
                End If
            Next
            Return insufficientCount
        Catch ex As Exception
        End Try
        ' Reached only after an exception. It returns the lines counted so far, or 1 if none were
        ' counted, so the insufficient-stock prompt still appears.
        Return Math.Max(insufficientCount, 1)
    End Function

    ''' <summary>
    ''' When changes are pending, the prompt defaults to No. Yes starts the save, and both Yes and
    ''' No then end without resetting the form. Only when nothing is pending is the form switched to
    ''' a new record.
    ''' </summary>
    Private Sub OnNewItemClick(sender As Object, e As ItemClickEventArgs)
        Try
            If HasPendingChanges() Then
                Select Case XtraMessageBox.Show(TranslationModule.Translate("Save changes made to transaction before adding new ?"), TranslationModule.Translate("Save changes ?"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2)
                    Case DialogResult.Yes
                        OnSaveItemClickAsync(Nothing, Nothing)
                    Case DialogResult.No
                    Case DialogResult.Cancel
                        Exit Sub
                End Select
            Else

                ' New-record state is set, and _selectedId becomes 0 with the number emptied,
                ' before RefreshPageData is called.
                _isNewRecord2 = True

                ApplyGridFilter()
                RenderTitleTag(False)
                _selectedId = 0
                TransactionNoTextEdit.Text = String.Empty
                RefreshPageData(Nothing, Nothing)

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert("Error occured in clearing the form. Please close the form and try again." & ex.Message.ToString, 10000)
        Finally
            ' Finally runs on every path, including Cancel's Exit Sub and errors, so the pole
            ' display is written whenever _usePoleDisplay is True.
            If _usePoleDisplay Then WriteToPoleDisplay()
        End Try
    End Sub

End Class
