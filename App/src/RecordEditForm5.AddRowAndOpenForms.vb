' Adds rows to the line grid, records unsaved edits by setting the shared _isDirty flag from many
' small change handlers, and opens child windows tied to the current record. Many menu handlers
' first check _selectedId and show a warning when it is 0. They then call
' FormLauncher.ActivateOwnedForm and build a new form only when it returns False. That new form is
' registered with AddOwnedForm before Show, so Windows Forms minimizes and closes it together with
' this form. Handlers that need saved data call HasPendingChanges and await SaveRecordAsync before
' doing anything else.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.Linq

Partial Public NotInheritable Class RecordEditForm5
    Inherits XtraForm

    ''' <summary>
    ''' Fills the item, three amount columns and an optional note in a new grid row, then leaves
    ''' only that row selected. When callers omit the first two amounts, -1D is written into those
    ''' cells as is, and this method gives that value no special meaning. For example,
    ''' AddRowValues(5) writes 5, -1, -1 and 0 and leaves the note column untouched.
    ''' </summary>
    Public Sub AddRowValues(itemId As Integer, Optional firstAmount As Decimal = -1D, Optional secondAmount As Decimal = -1D, Optional thirdAmount As Decimal = 0D, Optional noteText As String = "")
        Try
            ' Posts any open cell edit and the current row before AddNewRow moves focus, so an
            ' edit in progress is committed instead of being left on the old row.
            LinesView.CloseEditor()
            LinesView.UpdateCurrentRow()
            LinesView.AddNewRow()
            ' Each column is focused before its cell is written, so focus ends on the last column
            ' set: the note column when a note is given, otherwise the third amount column.
            LinesView.FocusedColumn = LinesView.Columns(CallerVerifier.GetString2(-1144315611))
            LinesView.SetRowCellValue(LinesView.FocusedRowHandle, LinesView.Columns(CallerVerifier.GetString2(-1144315611)), itemId)

            LinesView.FocusedColumn = LinesView.Columns(CallerVerifier.GetString2(-1144126548))
            LinesView.SetRowCellValue(LinesView.FocusedRowHandle, LinesView.Columns(CallerVerifier.GetString2(-1144126548)), firstAmount)

            LinesView.FocusedColumn = LinesView.Columns(CallerVerifier.GetString2(-1144212110))
            LinesView.SetRowCellValue(LinesView.FocusedRowHandle, LinesView.Columns(CallerVerifier.GetString2(-1144212110)), secondAmount)

            LinesView.FocusedColumn = LinesView.Columns(CallerVerifier.GetString2(-1143018658))
            LinesView.SetRowCellValue(LinesView.FocusedRowHandle, LinesView.Columns(CallerVerifier.GetString2(-1143018658)), thirdAmount)

            ' An empty noteText skips the note cell entirely, so the row keeps whatever default
            ' the data source gives that column.
            If noteText <> String.Empty Then
                LinesView.FocusedColumn = LinesView.Columns(CallerVerifier.GetString2(-1144123118))
                LinesView.SetRowCellValue(LinesView.FocusedRowHandle, LinesView.Columns(CallerVerifier.GetString2(-1144123118)), noteText)
            End If
            ' Posts the finished new row to the data source. Without this second commit, the row
            ' would stay in the view's pending new-item state.
            LinesView.CloseEditor()
            LinesView.UpdateCurrentRow()
            ' Drops any earlier multi-row selection so only the added row is selected, and then
            ' returns keyboard focus to the grid.
            LinesView.ClearSelection()
            LinesView.SelectRow(LinesView.FocusedRowHandle)
            MainGrid.Select()

        Catch ex As Exception
            ' A row already added before the failure is not removed here. The message joins a
            ' prefix with the exception text, and only the caption goes through TranslationModule.
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143023500) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Only sets _isDirty. None of the change handlers in this file clear it.
    ''' </summary>
    Private Sub MarkDirtyOnTextChange(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    ''' <summary>
    ''' Pending changes get a Yes/No/Cancel prompt that defaults to the second button (No). No and
    ''' Cancel both leave without doing anything else. Yes runs OnSaveItemClickAsync only after a
    ''' successful save.
    ''' </summary>
    Private Async Sub ConfirmAndSave(sender As Object, e As ItemClickEventArgs)
        Try
            If HasPendingChanges() = True Then
                Select Case XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144832530)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Case DialogResult.Yes
                        ' The save is awaited, but this is an Async Sub, so the bar item that
                        ' raised the click does not wait for it. OnSaveItemClickAsync is called
                        ' without Await and with Nothing for both arguments.
                        If Await SaveRecordAsync() = True Then
                            OnSaveItemClickAsync(Nothing, Nothing)
                            ' The linked record opens only when FormLauncher.StatusFlag equals 3.
                            ' The same check follows the print branch below.
                            If FormLauncher.StatusFlag = 3 Then
                                OpenLinkedRecord2(Nothing, Nothing)
                            End If
                        Else
                            Exit Sub
                        End If
                    Case DialogResult.No
                        Exit Sub
                    Case DialogResult.Cancel
                        Exit Sub
                End Select
            Else
                ' With nothing pending, the print job runs straight away for the number in
                ' RecordNumberEdit. Non-numeric text makes CInt throw, and the timed alert below
                ' reports it.
                ReportContext.PrintJobRunner.RunPrintJob(Me, CInt(RecordNumberEdit.Text), _isNewRecord, False, True, Nothing, Nothing, False, True, True, True, String.Empty, String.Empty, 0, Nothing)
                If FormLauncher.StatusFlag = 3 Then
                    OpenLinkedRecord2(Nothing, Nothing)
                End If
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144139920) + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Only forwards to SendSelectedRowsToReport and saves nothing itself.
    ''' </summary>
    Private Sub SaveFromMenu(sender As Object, e As ItemClickEventArgs)
        SendSelectedRowsToReport()
    End Sub
    Private Sub OpenLookupSelection(sender As Object, e As EventArgs)

        Try
            ' A valid selection opens the search grid for the chosen id. Otherwise the lookup
            ' search opens so the user can pick one. CInt on EditValue is reached only after
            ' validation passes, and any failure in this handler is dropped by the empty Catch.
            If GridHelper.ValidateSearchLookUpEdit(MainLookUp, String.Empty, False, False) = True Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(MainLookUp.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, MainLookUp, CallerVerifier.GetString2(-1144101327), Nothing)
            Else
                FormLauncher.OpenLookUpSearch(Me, MainLookUp, False, Nothing, 3)
            End If
        Catch
        End Try

    End Sub
    Private Sub MarkDirtyOnLookupChange(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    ''' <summary>
    ''' Prepares the lookup popup before opening it. Columns are built from the data source, and the
    ''' first column by index is hidden, so the field order of the data source decides which column
    ''' disappears. Headers are then translated and the popup is resized to fit the columns. With no
    ''' columns at all, Columns(0) throws and the timed alert reports it.
    ''' </summary>
    Private Sub ConfigureLookupPopup(sender As Object, e As EventArgs)
        Try
            MainLookUp.Properties.PopulateViewColumns()
            CType(MainLookUp.Properties.View, GridView).Columns(0).Visible = False
            TranslationModule.TranslateGridColumns(MainLookUp.Properties.View)
            MainLookUp.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            MainLookUp.Properties.View.BestFitColumns()
            MainLookUp.ShowPopup()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143841505) + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub OpenDetailForm(sender As Object, e As EventArgs)
        Try
            ' Both conditions are evaluated because And does not short-circuit. The text window
            ' opens only for a non-group row whose item cell has a value. Otherwise a translated
            ' alert explains why nothing opened.
            If AppHelper.IsNullOrEmptyValue(LinesView.GetRowCellValue(LinesView.FocusedRowHandle, LinesView.Columns(CallerVerifier.GetString2(-1144315611)))) = False And
               LinesView.IsGroupRow(LinesView.FocusedRowHandle) = False Then
                Dim entryText As String = AppHelper.ToStringOrEmpty(LinesView.GetRowCellValue(LinesView.FocusedRowHandle, LinesView.Columns(CallerVerifier.GetString2(-1144123753))))
                ' The form receives LinesView and the target column along with the cell's current
                ' text. ActivateOwnedForm is not consulted here, so each call opens another
                ' window.
                Dim textForm As New TextEntryForm(TranslationModule.Translate(CallerVerifier.GetString2(-1144293204)), Nothing, 2, entryText, LinesView, LinesView.Columns(CallerVerifier.GetString2(-1144123753)))
                AddOwnedForm(textForm)
                textForm.Show()
            Else
                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142077147)), 10000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144911956) + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' This wrapper and the next let an EventArgs handler and a bar-item handler share
    ''' OpenDetailForm.
    ''' </summary>
    Private Sub OpenDetailFormFromEvent(sender As Object, e As EventArgs)
        OpenDetailForm(Nothing, Nothing)
    End Sub
    Private Sub OpenDetailFormFromMenu(sender As Object, e As ItemClickEventArgs)
        OpenDetailForm(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Wired by Handles, so it runs on every toggle of SecondCheckEdit. When checked, the detail
    ''' column and the note column that AddRowValues writes to both use the memo editor. Setting
    ''' ColumnEdit to Nothing returns them to the grid's default editor for their type.
    ''' </summary>
    Private Sub ToggleEditorColumns(sender As Object, e As EventArgs) Handles SecondCheckEdit.CheckedChanged
        Try
            If SecondCheckEdit.Checked = True Then
                LinesView.Columns(CallerVerifier.GetString2(-1144123753)).ColumnEdit = RepoMemoEdit1
                LinesView.Columns(CallerVerifier.GetString2(-1144123118)).ColumnEdit = RepoMemoEdit1
            Else
                LinesView.Columns(CallerVerifier.GetString2(-1144123753)).ColumnEdit = Nothing
                LinesView.Columns(CallerVerifier.GetString2(-1144123118)).ColumnEdit = Nothing
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The box must hold a whole number, because CInt has no surrounding Try in this handler.
    ''' </summary>
    Private Sub OpenEntryByNumber(sender As Object, e As EventArgs)
        FormLauncher.OpenGridDetail(Me, CInt(DepthTextEdit.Text), Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
    End Sub
    Private Sub OpenEntryByCode(sender As Object, e As EventArgs)
        FormLauncher.OpenGridDetail(Me, CInt(CodeTextEdit.Text), Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
    End Sub
    ''' <summary>
    ''' An id of 0 gets the warning and opens nothing. Otherwise the editor opens only when
    ''' ActivateOwnedForm returns False, and it receives the id as a string through CStr.
    ''' </summary>
    Private Sub OpenEntryEditor(sender As Object, e As ItemClickEventArgs)
        Try
            If _selectedId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144845767)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144848801)) = False Then
                Dim editorForm As RecordEditorForm13

                editorForm = New RecordEditorForm13(CallerVerifier.GetString2(-1144401973), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1142670177)), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, CStr(_selectedId), String.Empty)
                AddOwnedForm(editorForm)
                editorForm.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub OpenDatedEntry(sender As Object, e As ItemClickEventArgs)
        Try
            If _selectedId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144845767)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143594179)) = False Then
                Dim rangeForm As New DateRangeForm4(1, _selectedId)
                AddOwnedForm(rangeForm)
                rangeForm.Show()
                ' The end date is set after Show, and through the instance ServiceRegistry returns
                ' rather than through the local rangeForm variable.
                ServiceRegistry.GetDateRangeForm4().EndDate.DateTime = Today.Date
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub MarkDirtyOnDateChange(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    ''' <summary>
    ''' Uses the same popup preparation as ConfigureLookupPopup, applied to SecondLookUpEdit.
    ''' </summary>
    Private Sub ConfigureProductLookup(sender As Object, e As EventArgs)
        Try
            SecondLookUpEdit.Properties.PopulateViewColumns()
            CType(SecondLookUpEdit.Properties.View, GridView).Columns(0).Visible = False
            TranslationModule.TranslateGridColumns(SecondLookUpEdit.Properties.View)
            SecondLookUpEdit.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            SecondLookUpEdit.Properties.View.BestFitColumns()
            SecondLookUpEdit.ShowPopup()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143180538) + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub MarkDirtyOnCheckChange(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    ''' <summary>
    ''' A valid selection opens the detail form for that id. Otherwise the lookup form opens for
    ''' choosing one. Failures are dropped by the empty Catch.
    ''' </summary>
    Private Sub OpenSelectedLookup(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(SecondLookUpEdit, String.Empty, False, False) = True Then
                FormLauncher.OpenDetailForm(Me, CInt(SecondLookUpEdit.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, SecondLookUpEdit)
            Else
                FormLauncher.OpenLookUpForm2(Me, Nothing, SecondLookUpEdit)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Adds the given percentage of the price to MainCalcEdit, rounded to two decimals with
    ''' midpoint values rounded away from zero. For example, a price of 2.25 at 50 percent gives
    ''' 1.125, which becomes 1.13 rather than the 1.12 that banker's rounding would give.
    ''' </summary>
    Private Sub ApplyPercentTotal(sender As Object, e As EventArgs)
        Try

            MainCalcEdit.EditValue += Math.Round(PriceTextEdit.EditValue * (PercentTextEdit.EditValue / 100), 2, MidpointRounding.AwayFromZero)
            ' Resetting the percent to zero means a second run does not add the same amount again.
            ' ApplyRateToRows then works from the updated total.
            PercentTextEdit.EditValue = 0.0
            ApplyRateToRows()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142724709) + ex.Message.ToString, 10000)
        End Try

    End Sub
    ''' <summary>
    ''' Forwards to CalculateDiscount. RefreshLinesFromEvent does the same for EventArgs sources.
    ''' </summary>
    Private Sub RefreshLines(sender As Object, e As ItemClickEventArgs)
        CalculateDiscount(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Unlike the form openers, this runs even when _selectedId is 0.
    ''' </summary>
    Private Sub PrintRecord(sender As Object, e As ItemClickEventArgs)
        FileUtilities.OpenDocument(_selectedId, String.Empty, False)
    End Sub
    ''' <summary>
    ''' Follows the usual pattern of a zero-id warning, an ActivateOwnedForm check, then a new owned
    ''' ExportForm. Errors are dropped by the empty Catch.
    ''' </summary>
    Private Sub OpenRecordForm(sender As Object, e As ItemClickEventArgs)
        Try
            If _selectedId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142626759)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142097162)) = False Then
                Dim exportWindow As New ExportForm(_selectedId)
                AddOwnedForm(exportWindow)
                exportWindow.Show()
            End If
        Catch
        End Try
    End Sub
    Private Sub MarkDirtyOnGridChange(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnValueChange(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub ShowHelp(sender As Object, e As EventArgs)
        ' Shares three string keys with ShowNotice and fills SourceComboBox. The numeric arguments
        ' are passed through unchanged.
        DataAccess2.OpenComboChildForm(Me, CallerVerifier.GetString2(-1144699203), CallerVerifier.GetString2(-1144475789), CallerVerifier.GetString2(-1144699272), CallerVerifier.GetString2(-1144475816), CallerVerifier.GetString2(-1144101506), SourceComboBox, 450, 600, 53)
    End Sub
    Private Sub ShowNotice(sender As Object, e As EventArgs)
        ' Refills SourceComboBox from code through GridHelper, using the same source keys as
        ' ShowHelp.
        GridHelper.FillComboBoxFromCode(SourceComboBox, CallerVerifier.GetString2(-1144475789), CallerVerifier.GetString2(-1144699272), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144101506))
    End Sub
    Private Sub MarkDirtyOnNoteChange(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    ''' <summary>
    ''' Same zero-id guard and single-window check as the other openers, but with no Try, so errors
    ''' propagate to the caller.
    ''' </summary>
    Private Sub OpenAccountForm(sender As Object, e As ItemClickEventArgs)
        If _selectedId = 0 Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142724720)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142626454)) = False Then
            Dim invoiceWindow As New InvoiceForm(_selectedId)
            AddOwnedForm(invoiceWindow)
            invoiceWindow.Show()
        End If
    End Sub
    Private Sub OpenReportForm(sender As Object, e As ItemClickEventArgs)
        If _selectedId = 0 Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142724720)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144183679)) = False Then
            Dim entryWindow As New DataEntryForm8(_selectedId)
            AddOwnedForm(entryWindow)
            entryWindow.Show()
        End If
    End Sub
    ''' <summary>
    ''' Only the value 1 turns on the Boolean argument passed to DataEditorForm by both entry
    ''' handlers. Every other value, including the default 0, passes False.
    ''' </summary>
    Public EntryMode As Short
    ''' <summary>
    ''' The extra skipSaveCheck parameter means this runs only when called directly. Unless
    ''' skipSaveCheck is True, pending changes must save successfully before the entry form opens. A
    ''' failed save shows a warning and stops here.
    ''' </summary>
    Private Async Sub OpenInvoiceEntry(sender As Object, e As EventArgs, skipSaveCheck As Boolean)
        Try
            If _selectedId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142724803)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If skipSaveCheck = False Then
                If HasPendingChanges() = True Then
                    If Await SaveRecordAsync() = False Then
                        XtraMessageBox.Show(CallerVerifier.GetString2(-1142724803), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                End If
            End If

            ' Uses the same ActivateOwnedForm key as OpenLineEntry. When the call returns True for
            ' that key, neither handler creates a new form.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144845647)) = False Then
                Dim AkTahun As Integer
                ' AkTahun and AkNo are read from columns of the row selected in RegionLookUp and
                ' passed to DataEditorForm.
                AkTahun = AppHelper.ParseIntOrZero(RegionLookUp.GetColumnValue(CallerVerifier.GetString2(-1144027907)))
                Dim AkNo As Integer
                AkNo = AppHelper.ParseIntOrZero(RegionLookUp.GetColumnValue(CallerVerifier.GetString2(-1143046872)))
                Dim Qty As Decimal
                ' Convert.ToDecimal throws on empty or non-numeric text, including "". The empty
                ' Catch then ends the handler and no form opens.
                Qty = Convert.ToDecimal(EmailTextEdit.Text)
                ' The third argument is 1 here and 2 in OpenLineEntry. _selectedId is passed
                ' twice, as the first argument and again as the eighth.
                Dim entryForm As New DataEditorForm(_selectedId, CInt(CategoryLookUp2.EditValue), 1, CInt(RegionLookUp.EditValue), AkTahun, CBool(IIf(EntryMode = 1, True, False)), Qty, _selectedId, False, String.Empty, AkNo)

                AddOwnedForm(entryForm)
                entryForm.Show()
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors OpenInvoiceEntry, but reads from StatusLookUp and TextEditor01 and passes mode 2 to
    ''' DataEditorForm.
    ''' </summary>
    Private Async Sub OpenLineEntry(sender As Object, e As EventArgs, skipSaveCheck As Boolean)

        Try
            If _selectedId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142724803)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If skipSaveCheck = False Then
                If HasPendingChanges() = True Then
                    If Await SaveRecordAsync() = False Then
                        XtraMessageBox.Show(CallerVerifier.GetString2(-1142724803), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                End If
            End If

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144845647)) = False Then
                Dim AkTahun As Integer
                AkTahun = AppHelper.ParseIntOrZero(StatusLookUp.GetColumnValue(CallerVerifier.GetString2(-1144027907)))
                Dim AkNo As Integer
                AkNo = AppHelper.ParseIntOrZero(StatusLookUp.GetColumnValue(CallerVerifier.GetString2(-1143046872)))
                Dim Qty As Decimal
                Qty = Convert.ToDecimal(TextEditor01.Text)


                Dim entryForm As New DataEditorForm(_selectedId, CInt(CategoryLookUp2.EditValue), 2, CInt(StatusLookUp.EditValue), AkTahun, CBool(IIf(EntryMode = 1, True, False)), Qty, _selectedId, False, String.Empty, AkNo)
                AddOwnedForm(entryForm)
                entryForm.Show()

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same zero-id guard and single-window check, opening ContactEditForm for the current id.
    ''' There is no Try here.
    ''' </summary>
    Private Sub OpenHistoryForm(sender As Object, e As ItemClickEventArgs)
        If _selectedId = 0 Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142626759)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142584518)) = False Then
            Dim contactWindow As New ContactEditForm(_selectedId)
            AddOwnedForm(contactWindow)
            contactWindow.Show()
        End If

    End Sub
    ''' <summary>
    ''' This wrapper and the next let plain EventArgs sources share the bar-item handlers.
    ''' </summary>
    Private Sub OpenAccountFormFromEvent(sender As Object, e As EventArgs)
        OpenAccountForm(Nothing, Nothing)
    End Sub
    Private Sub OpenHistoryFormFromEvent(sender As Object, e As EventArgs)
        OpenHistoryForm(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Now carries both the date and the time of day.
    ''' </summary>
    Private Sub StampCurrentTime(sender As Object, e As EventArgs)
        StartTimeEdit.EditValue = Now
    End Sub
    Private Sub MarkDirtyOnTaxChange(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnAmountChange(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub MarkDirtyOnFilterChange(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub
    Private Sub StampCurrentDate(sender As Object, e As EventArgs)
        ' Assigns the full Now, including the time, to the same StartTimeEdit as StampCurrentTime.
        StartTimeEdit.EditValue = Now
    End Sub
    Private Sub RefreshLinesFromEvent(sender As Object, e As EventArgs)
        CalculateDiscount(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Only forwards to RefreshRowValues.
    ''' </summary>
    Private Sub ClearEntries(sender As Object, e As EventArgs)
        RefreshRowValues()
    End Sub
End Class
