' Handlers for the batch form's detail grid. They open the focused row in owned editor forms,
' reorder rows, and launch entry forms for the current record. Row order lives in one ordering
' column. ResetSorting sorts the grid ascending by it, and MoveRowUp and MoveRowDown swap that
' column's values between neighbouring rows, so the re-sort moves the row. Where
' FormLauncher.ActivateOwnedForm is checked first, a new owned form is built only when it returns
' False. Several handlers catch exceptions and show the message through GridHelper.ShowTimedAlert
' instead of letting them escape.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class BatchProcessForm2
    Inherits XtraForm

    ''' <summary>
    ''' Maps an item id to its lookup data-source row for EditQuantity. It must be assigned before
    ''' that handler runs; otherwise the resulting NullReferenceException ends in the handler's
    ''' alert.
    ''' </summary>
    Dim _itemLookUpRepository As RepositoryItemLookUpEdit

    ''' <summary>
    ''' Acts only when the focused row is a data row with a non-empty ordering value. It passes one
    ''' cell's text, the grid and that column to a TextEntryForm, which is then shown as an owned,
    ''' non-modal form.
    ''' </summary>
    Private Sub OpenFocusedItem(sender As Object, e As EventArgs)
        Try
            If Not AppHelper.IsNullOrEmptyValue(DetailGridView().GetRowCellValue(DetailGridView().FocusedRowHandle, DetailGridView().Columns(CallerVerifier.GetString2(-1144101327)))) And Not DetailGridView().IsGroupRow(DetailGridView().FocusedRowHandle) Then
                Dim cellText As String = AppHelper.ToStringOrEmpty(DetailGridView().GetRowCellValue(DetailGridView().FocusedRowHandle, DetailGridView().Columns(CallerVerifier.GetString2(-1144123118))))
                Dim caseShowWrite2Journal As TextEntryForm = New TextEntryForm(TranslationModule.Translate(CallerVerifier.GetString2(-1144293231)), Nothing, 1, cellText, DetailGridView(), DetailGridView().Columns(CallerVerifier.GetString2(-1144123118)))
                AddOwnedForm(caseShowWrite2Journal)
                caseShowWrite2Journal.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144911956) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Both casts assume the event comes from a GridView with DXMouseEventArgs. If either cast
    ''' yields Nothing, the next line throws, and the Catch reports it.
    ''' </summary>
    Private Sub OnGridMouseDown(sender As Object, e As EventArgs)
        Try
            Dim mouseArgs As DevExpress.Utils.DXMouseEventArgs = TryCast(e, DevExpress.Utils.DXMouseEventArgs)
            Dim view As GridView = TryCast(sender, GridView)
            Dim hitInfo As GridHitInfo = view.CalcHitInfo(mouseArgs.Location)
            If hitInfo Is Nothing Then Return
            Dim caption As String
            If hitInfo.InRow OrElse hitInfo.InRowCell Then
                ' A hit with no column gets a fixed fallback caption, so the Select Case still has
                ' a string to compare.
                caption = If(hitInfo.Column Is Nothing, CallerVerifier.GetString2(-1144189122), hitInfo.Column.GetCaption())
                Select Case caption
                    ' The comparison uses the translated caption, so only clicks in the column
                    ' whose caption matches the current translation open the focused item.
                    Case TranslationModule.Translate(CallerVerifier.GetString2(-1144211503))
                        OpenFocusedItem(Nothing, Nothing)
                End Select
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144911956) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Delegates entirely to SavePendingRecord, passing no sender or event arguments.
    ''' </summary>
    Private Sub OnNewItemClick(sender As Object, e As EventArgs)
        SavePendingRecord(Nothing, Nothing)
    End Sub

    Private Sub ResetSorting(sender As Object, e As EventArgs)
        ' BeginDataUpdate suspends grid refreshes, and the Finally always resumes them, even if
        ' the column lookup or the sort assignment throws.
        DetailGridView().BeginDataUpdate()

        Try
            DetailGridView().ClearSorting()
            DetailGridView().Columns(CallerVerifier.GetString2(-1144101327)).SortOrder = ColumnSortOrder.Ascending
        Finally
            DetailGridView().EndDataUpdate()
        End Try
    End Sub

    Private Sub ShowSortColumn(sender As Object, e As EventArgs)
        DetailGridView().Columns(CallerVerifier.GetString2(-1144101327)).Visible = True
    End Sub

    ''' <summary>
    ''' A _priority of 0 blocks editing with an error alert. Otherwise the focused row's item must
    ''' map to a lookup row whose parsed value is above zero.
    ''' </summary>
    Private Sub EditQuantity(sender As Object, e As EventArgs)
        Try
            If _priority = 0 Then
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144845998), 5000)
            Else

                If Not AppHelper.IsNullOrEmptyValue(DetailGridView().GetRowCellValue(DetailGridView().FocusedRowHandle, DetailGridView().Columns(CallerVerifier.GetString2(-1144101327)))) And Not DetailGridView().IsGroupRow(DetailGridView().FocusedRowHandle) Then
                    ' Both values are cast with CType. A non-numeric cell throws, and the Catch
                    ' reports it.
                    Dim sortValue As Integer = CType(DetailGridView().GetRowCellValue(DetailGridView().FocusedRowHandle, DetailGridView().Columns(CallerVerifier.GetString2(-1144101327))), Integer)
                    Dim itemId As Integer = CType(DetailGridView().GetRowCellValue(DetailGridView().FocusedRowHandle, DetailGridView().Columns(CallerVerifier.GetString2(-1144824569))), Integer)
                    Dim patientId As DataRowView = _itemLookUpRepository.GetDataSourceRowByKeyValue(itemId)
                    Dim bill_no As Object = patientId(CallerVerifier.GetString2(-1144027907))
                    If AppHelper.ParseIntOrZero(bill_no) > 0 Then
                        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144845647)) Then
                            Dim nameValue As Object = patientId(CallerVerifier.GetString2(-1144340575))
                            ' Convert.ToInt32 throws FormatException when ValueTextBox holds
                            ' non-numeric text, so the form is never built and the alert shows the
                            ' message instead.
                            Dim description As String = CallerVerifier.GetString2(-1144824087) & nameValue & CallerVerifier.GetString2(-1144118488) & CategoryLookUp().GetColumnValue(CallerVerifier.GetString2(-1144374720)) & CallerVerifier.GetString2(-1144104199) & FilterTextBox().Text & CallerVerifier.GetString2(-1144118488) & Format(Convert.ToInt32(ValueTextBox().Text), CallerVerifier.GetString2(-1144824080))
                            ' In VB, CInt(True) is -1 and CInt(False) is 0, so this argument is -1
                            ' when _priority is -1 and 0 for any other non-zero priority.
                            Dim editorForm As DataEditorForm = New DataEditorForm(0, 3, itemId, AppHelper.ParseIntOrZero(bill_no), CInt(IIf(_priority = -1, True, False)),
                                            CBool(DetailGridView().GetRowCellValue(DetailGridView().FocusedRowHandle, DetailGridView().Columns(CallerVerifier.GetString2(-1144010669)))), sortValue, 0, False, description, 0)
                            AddOwnedForm(editorForm)
                            editorForm.Show()
                        End If
                    Else
                        GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1144845694), 5000)
                    End If
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144911956) & ex.Message.ToString(), 10000)
        End Try
    End Sub


    ''' <summary>
    ''' Runs each time the search lookup is about to open. PopulateViewColumns rebuilds the columns,
    ''' so the hiding and best-fit steps must come after it. The empty Catch ignores any failure
    ''' without cancelling the popup.
    ''' </summary>
    Private Sub SetupLookUpColumns(sender As Object, e As CancelEventArgs) Handles ItemSearchLookUp.QueryPopUp
        Try
            ApplyActiveFilter2()
            ItemSearchLookUp().Properties.PopulateViewColumns()
            ItemSearchLookUp().Properties.View.Columns(0).Visible = False
            ItemSearchLookUp().Properties.View.Columns(CallerVerifier.GetString2(-1144224148)).Visible = False
            ItemSearchLookUp().Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            ItemSearchLookUp().Properties.View.BestFitColumns()
        Catch
        End Try

    End Sub


    Private Sub HideSortColumn(sender As Object, e As EventArgs)
        DetailGridView().Columns(CallerVerifier.GetString2(-1144101327)).Visible = Not True
    End Sub

    ''' <summary>
    ''' Resetting the sort first makes row handle order match the ordering column. Handle 0, and any
    ''' negative group handle, returns early. Example: the ordering values are 1, 2, 3 and the
    ''' focused handle is 2. The values 3 and 2 are swapped, the grid re-sorts, and focus follows
    ''' the row to handle 1.
    ''' </summary>
    Private Sub MoveRowUp(sender As Object, e As EventArgs)
        Try
            ResetSorting(Nothing, Nothing)
            Dim view As GridView = DetailGridView()
            view.GridControl.Focus()
            Dim rowHandle As Integer = view.FocusedRowHandle
            ' A return here still leaves ResetSorting's changes in place.
            If rowHandle <= 0 Then Return
            Dim currentRow As DataRow = view.GetDataRow(rowHandle)
            Dim previousRow As DataRow = view.GetDataRow(rowHandle - 1)
            Dim num As Object = currentRow(CallerVerifier.GetString2(-1144101327))
            Dim num2 As Object = previousRow(CallerVerifier.GetString2(-1144101327))
            currentRow(CallerVerifier.GetString2(-1144101327)) = num2
            previousRow(CallerVerifier.GetString2(-1144101327)) = num
            view.FocusedRowHandle = rowHandle - 1
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' This mirrors MoveRowUp. The last data row, at handle DataRowCount - 1, has no neighbour
    ''' below, so it returns without swapping.
    ''' </summary>
    Private Sub MoveRowDown(sender As Object, e As EventArgs)
        Try
            ResetSorting(Nothing, Nothing)
            Dim view As GridView = DetailGridView()
            view.GridControl.Focus()
            Dim rowHandle As Integer = view.FocusedRowHandle
            If rowHandle >= view.DataRowCount - 1 Then Return
            Dim currentRow As DataRow = view.GetDataRow(rowHandle)
            Dim nextRow As DataRow = view.GetDataRow(rowHandle + 1)
            Dim num As Object = currentRow(CallerVerifier.GetString2(-1144101327))
            Dim num2 As Object = nextRow(CallerVerifier.GetString2(-1144101327))
            currentRow(CallerVerifier.GetString2(-1144101327)) = num2
            nextRow(CallerVerifier.GetString2(-1144101327)) = num
            view.FocusedRowHandle = rowHandle + 1
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The item is disabled and a wait form is shown while the document editor is created. The
    ''' Finally re-enables the item and closes the wait form on every exit, including the early
    ''' Return, where no wait form was shown.
    ''' </summary>
    Private Sub OpenNewEntryForm(sender As Object, e As ItemClickEventArgs) Handles GetExcelBarItem.ItemClick
        Try
            If _recordId = 0 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144207250), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                Return
            End If

            GetExcelBarItem().Enabled = False
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207347)) Then

                ' Receives _recordId together with the ordering column's key, so the document
                ' editor opens for the record already loaded in this form.
                Dim Ar_form As DocumentEditorForm = New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, _defaultTitle,
                                            CallerVerifier.GetString2(-1144207338), CallerVerifier.GetString2(-1144101327), _recordId, String.Empty)
                AddOwnedForm(Ar_form)
                Ar_form.Show()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            GetExcelBarItem().Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Requires a loaded record (a _recordId other than 0). The id is passed to RecordEditorForm13
    ''' as a string, and an existing owned editor is reused when ActivateOwnedForm finds one.
    ''' </summary>
    Private Sub OpenEditEntryForm(sender As Object, e As ItemClickEventArgs)
        Try
            If _recordId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144845767)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144848801)) Then

                Dim Ar_form As RecordEditorForm13 = New RecordEditorForm13(CallerVerifier.GetString2(-1144401973), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144849797)),
                                                             CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, String.Empty, CStr(_recordId))
                AddOwnedForm(Ar_form)
                Ar_form.Show()
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

End Class
