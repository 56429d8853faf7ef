' Adds item rows to the record form's line grid, either from a code typed into a search box and
' confirmed with Enter, or in code through AddRowValues for one row and AppendRows for a
' DataTable. On a successful add, and from the save handlers, LoadRowDetails acts on the focused
' row and _isLocked then picks OpenItemSelection or OpenRelatedRecord. Each add on _gridView2
' follows one order: close the editor, commit the current row, add a new row, set cells column by
' column, then select that row. Form state such as _isLocked, _isModified, _recordId and _flag15
' is shared by these handlers and read or set across them.
#Region "Imports"

Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
#End Region
Partial Public NotInheritable Class RecordEditForm2
   Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"
    ''' <summary>
    ''' Handed to ExportHelper.AddItemByCode on each Enter in the search box; nothing else in this
    ''' file sets or reads it.
    ''' </summary>
    Private _entryResult As String
#End Region
#Region "Events"

    ''' <summary>
    ''' Reacts to Enter only. Blank or whitespace-only input leaves at once, but because that Exit
    ''' Sub is inside the Try, the Finally still clears and refocuses the box.
    ''' </summary>
    Private Sub OnSearchKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles entryText24.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                If entryText24.Text.Trim.Length = 0 Then
                    Exit Sub
                End If
                ' Both conditions must hold to block the add. And, not AndAlso, is used, so
                ' ActiveFilter(0) is read even when SentinelValue differs.
                If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(0)) = CallerVerifier.GetString2(-1144099316) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143023683)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' Only a True result from AddItemByCode leads to the follow-up steps; False falls
                ' straight through to the Finally.
                If ExportHelper.AddItemByCode(_grid1, _gridView2, entryText24.Text, Me.CategoryLabel, GetAmountModeKey(), False, True, False, 0, 0, 0, 3, True, CallerVerifier.GetString2(-1144315611), dateEditor.DateTime, 0, 0, 0, 0, _flag15, _number11, _entryResult, 0, String.Empty, Me._byteValue3, 0, 0) Then
                    ' Follow-up runs for one ActiveFilter value only: the focused row goes through
                    ' LoadRowDetails(-1), then, if Multiplier is nonzero, the same _isLocked
                    ' branch as the save handlers.
                    If CStr(FormLauncher.ActiveFilter(0)) = CallerVerifier.GetString2(-1144101506) Then
                        LoadRowDetails(-1)
                        If Me.Multiplier <> 0 Then
                            If _isLocked = True Then

                                OpenItemSelection(-1)
                            Else

                                OpenRelatedRecord()

                            End If

                        End If
                    End If
                    Exit Sub
                End If

            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144028824) + ex.Message.ToString, 10000)

            Finally
                ' Runs on every Enter press, whether the add succeeded, was blocked or threw, so
                ' the next code can be typed straight away.
                entryText24.Text = String.Empty
                entryText24.Select()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' OnOpenItemClick repeats this logic for the toolbar: the allocation form opens only while
    ''' _isLocked is False, otherwise an error box is shown and nothing else happens.
    ''' </summary>
    Private Sub OnOpenClick(sender As Object, e As System.EventArgs)
        If _isLocked = False Then
            Call OpenAllocationForm()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142776900)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub
    Private Sub OnOpenItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        If _isLocked = False Then
            Call OpenAllocationForm()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142776900)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' LoadRowDetails must run first, on the focused row. _isLocked then chooses
    ''' OpenItemSelection(-1) when True or OpenRelatedRecord otherwise. OnSaveItemClick is the
    ''' toolbar twin of this handler.
    ''' </summary>
    Private Sub OnSaveAndContinue(sender As Object, e As System.EventArgs)
        Call LoadRowDetails(-1)
        If _isLocked = True Then
            OpenItemSelection(-1)
        Else

            OpenRelatedRecord()

        End If

    End Sub
    Private Sub OnSaveItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Call LoadRowDetails(-1)
        If _isLocked = True Then
            OpenItemSelection(-1)
        Else

            OpenRelatedRecord()

        End If

    End Sub
    ''' <summary>
    ''' Flags unsaved changes. AppendRows sets the same flag after a bulk add.
    ''' </summary>
    Private Sub OnMarkDirty(sender As Object, e As System.EventArgs)
        _isModified = True
    End Sub
    Private Sub OpenDetailForm2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' A record with _recordId 0 cannot open the date form, so a warning is shown instead.
            If _recordId = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144845767)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' A new DateRangeForm4 is created and shown only when ActivateOwnedForm returns False.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143594179)) = False Then
                Dim dateForm As DateRangeForm4 = New DateRangeForm4(2, _recordId)
                Me.AddOwnedForm(dateForm)
                dateForm.Show()
                ' EndDate is set through the instance that ServiceRegistry.GetDateRangeForm4
                ' returns, not through dateForm directly.
                ServiceRegistry.GetDateRangeForm4.EndDate.DateTime = Today.Date
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' e is never changed, so the popup is never cancelled. Any exception is swallowed, so an
    ''' absent column name silently skips the steps after it.
    ''' </summary>
    Private Sub ConfigureLookup(sender As Object, e As CancelEventArgs)
        Try
            ApplyActiveFilter()
            ' Columns are rebuilt from the data source first, so the hide, best-fit and
            ' fixed-width steps below apply to fresh columns.
            searchLookUp.Properties.PopulateViewColumns()
            searchLookUp.Properties.View.Columns.Item(0).Visible = False
            searchLookUp.Properties.View.Columns.Item(CallerVerifier.GetString2(-1144224148)).Visible = False
            searchLookUp.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            searchLookUp.Properties.View.BestFitColumns()
            searchLookUp.Properties.View.Columns.Item(CallerVerifier.GetString2(-1142724502)).Width = 50
        Catch ex As Exception

        End Try
    End Sub
    Private Sub OnCalculateTotal(sender As Object, e As System.EventArgs)
        Try
            ' Adds the rate share of thirdTextBox to the total, rounded half away from zero.
            ' Example: 199.99 at a rate of 5 gives 9.9995, which rounds to 10.00. EditValue is
            ' Object, so this arithmetic relies on late binding.
            Me.totalTextEdit.EditValue += Math.Round(Me.thirdTextBox.EditValue * (Me.vatRateTextEdit.EditValue / 100), 2, MidpointRounding.AwayFromZero)
            ' Resetting the rate to zero makes a repeated call add nothing further until a new
            ' rate is entered.
            Me.vatRateTextEdit.EditValue = 0.0
            DistributeAmountAcrossRows()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142724709) + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Both add-row handlers do the same thing: refresh the search lookup, passing True.
    ''' </summary>
    Private Sub OnAddRowClick(sender As Object, e As System.EventArgs)
        Call RefreshSearchLookUp(True)
    End Sub
    Private Sub OnAddRowAltClick(sender As Object, e As System.EventArgs)
        Call RefreshSearchLookUp(True)
    End Sub
    Private Sub ShowRecordInfo(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles EleventhToolbarButton.ItemClick
        Try

            ' Only a positive _recordId opens the preview; any exception is ignored.
            If _recordId > 0 Then
                FormLauncher.ShowExportPreview(Me, CallerVerifier.GetString2(-1142714473) + Me._recordId.ToString + CallerVerifier.GetString2(-1144100262), CallerVerifier.GetString2(-1144216039), String.Empty)
            End If
        Catch

        End Try

    End Sub
    ''' <summary>
    ''' -1 acts as "leave this cell unset", so an amount of exactly -1 cannot be written through
    ''' this method. Example: AddRowValues(42, 3) fills the item and first amount and leaves the
    ''' second amount untouched.
    ''' </summary>
    Public Sub AddRowValues(itemId As Integer, Optional firstAmount As Decimal = -1D, Optional secondAmount As Decimal = -1D)
        Try
            ' Commits any pending edit before AddNewRow, so the earlier row is not lost or left
            ' half-edited.
            _gridView2.CloseEditor()
            _gridView2.UpdateCurrentRow()
            _gridView2.AddNewRow()

            _gridView2.FocusedColumn = _gridView2.Columns.Item(CallerVerifier.GetString2(-1144315611))
            _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns.Item(CallerVerifier.GetString2(-1144315611)), itemId)
            If firstAmount <> -1 Then
                _gridView2.FocusedColumn = _gridView2.Columns.Item(CallerVerifier.GetString2(-1144126548))
                _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns.Item(CallerVerifier.GetString2(-1144126548)), firstAmount)
            End If
            If secondAmount <> -1 Then
                _gridView2.FocusedColumn = _gridView2.Columns.Item(CallerVerifier.GetString2(-1144212110))
                _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns.Item(CallerVerifier.GetString2(-1144212110)), secondAmount)
            End If
            ' Commits the new row, selects only that row and gives the grid keyboard focus.
            _gridView2.CloseEditor()
            _gridView2.UpdateCurrentRow()
            _gridView2.ClearSelection()
            Me._gridView2.SelectRow(_gridView2.FocusedRowHandle)

            _grid1.Select()

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1142714510) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

        End Try
    End Sub
#End Region
#Region "Methods"
    Private Sub LoadRowDetails(rowHandle As Integer)
        Try
            ' Does nothing while GetItemPickerForm4 returns an object.
            If Not ServiceRegistry.GetItemPickerForm4() Is Nothing Then Exit Sub
            If CStr(FormLauncher.ActiveFilter(0)) = CallerVerifier.GetString2(-1144099316) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143023361)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim row As DataRow = Nothing
            ' A handle of -1 or lower means the focused row, read after committing the editor. A
            ' negative focused handle, such as an uncommitted new row, leaves row as Nothing.
            If rowHandle <= -1 Then
                Me._gridView2.CloseEditor()
                _gridView2.UpdateCurrentRow()
                rowHandle = _gridView2.FocusedRowHandle
                If rowHandle >= 0 Then row = _gridView2.GetDataRow(rowHandle)
            Else
                row = Me._gridView2.GetDataRow(rowHandle)
            End If

            ' A row whose item cell is empty is left alone.
            If AppHelper.IsNullOrEmptyValue(_gridView2.GetRowCellValue(rowHandle, _gridView2.Columns.Item(CallerVerifier.GetString2(-1144315611)))) = True Then

            Else
                Dim pickerForm As ItemPickerForm4
                Dim itemCode As Integer = _gridView2.GetRowCellValue(rowHandle, _gridView2.Columns.Item(CallerVerifier.GetString2(-1144315611)))
                ' Only when _flag15 is True does the row get replaced by the picker. An
                ' uncommitted row (row Nothing) is cancelled, and an existing DataRow is marked
                ' deleted, before ItemPickerForm4 opens for the item code.
                If _flag15 = True Then
                    pickerForm = New ItemPickerForm4(itemCode)
                    If row Is Nothing Then
                        Me._gridView2.CancelUpdateCurrentRow()
                    Else
                        row.Delete()
                    End If
                    Me.AddOwnedForm(pickerForm)
                    pickerForm.Show()
                End If

            End If

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143023496) & ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' A Nothing table throws at dt.Rows and lands in the outer Catch. An empty table shows an
    ''' error and returns. In both cases the Finally still runs RefreshGroupSelection.
    ''' </summary>
    Public Sub AppendRows(dt As DataTable)
        Try
            If dt.Rows.Count = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144310963)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Each source row fills four grid columns from four source columns. The inner Try lets
            ' one bad row show an error while the loop continues with the next row.
            For Each r As DataRow In dt.Rows
                Try
                    ' Inside the loop, a new row is committed only when the next pass reaches this
                    ' line; the last one is committed after the loop.
                    _gridView2.CloseEditor()
                    _gridView2.UpdateCurrentRow()
                    _gridView2.AddNewRow()

                    _gridView2.FocusedColumn = _gridView2.Columns.Item(CallerVerifier.GetString2(-1144315611))
                    _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns.Item(CallerVerifier.GetString2(-1144315611)), r(CallerVerifier.GetString2(-1144212385)))

                    _gridView2.FocusedColumn = _gridView2.Columns.Item(CallerVerifier.GetString2(-1144126548))
                    _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns.Item(CallerVerifier.GetString2(-1144126548)), r(CallerVerifier.GetString2(-1144234618)))

                    _gridView2.FocusedColumn = _gridView2.Columns.Item(CallerVerifier.GetString2(-1143016827))
                    _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns.Item(CallerVerifier.GetString2(-1143016827)), r(CallerVerifier.GetString2(-1144310788)))

                    _gridView2.FocusedColumn = _gridView2.Columns.Item(CallerVerifier.GetString2(-1144397672))
                    _gridView2.SetRowCellValue(_gridView2.FocusedRowHandle, _gridView2.Columns.Item(CallerVerifier.GetString2(-1144397672)), r(CallerVerifier.GetString2(-1144310804)))


                    _gridView2.ClearSelection()
                    Me._gridView2.SelectRow(_gridView2.FocusedRowHandle)

                    _grid1.Select()


                Catch ex As Exception
                    DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143023500) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try
            Next
            ' Commits the final row, then marks the form modified and recalculates totals once for
            ' the whole batch instead of once per row.
            _gridView2.CloseEditor()
            _gridView2.UpdateCurrentRow()
            _isModified = True
            RecalculateTotals()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(CallerVerifier.GetString2(-1143023552) + ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ' Runs after success, empty input or failure alike, using whichever row is focused at
            ' that point.
            RefreshGroupSelection(_gridView2.FocusedRowHandle)

        End Try
    End Sub

#End Region
End Class
