' Handles this form's picker and open buttons, the link from the type lookup to the status lookup,
' and the amount calculation for the focused row of the main grid. Picker buttons show a modal
' selection window that is owned by the form and bound to one lookup editor. Open buttons branch
' on whether that lookup holds a valid value: if it does, they open a record-specific window with
' its id, and otherwise a general one. Changing the type lookup queries a status value through
' DataAccess2. RecalculateFocusedRow reads four cells of the focused row and writes four derived
' amounts back into the same row.
Partial Class AppointmentEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Id of the record being edited; the editor menu item does anything only when this is above
    ''' zero.
    ''' </summary>
    Private _recordId As Integer

    Private Sub RegionListButton_Click(sender As Object, e As EventArgs)
        Try
            ' The picker receives RegionLookup and is shown modally. Using disposes it once the
            ' dialog closes, and AddOwnedForm keeps it tied to this form while it is open.
            ' Exceptions are caught with no message shown.
            Using picker As New RowPickerForm2(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, RegionLookup)
                Me.AddOwnedForm(picker)
                picker.ShowDialog()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ProductListButton_Click(sender As Object, e As EventArgs)
        Try
            ' Same pattern as the region picker, bound to ProductLookup.
            Using picker As New RecordPickerForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, ProductLookup)
                Me.AddOwnedForm(picker)
                picker.ShowDialog()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SupplierListButton_Click(sender As Object, e As EventArgs)
        Try
            ' Same pattern again, bound to SupplierLookup.
            Using picker As New GridSelectionForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, SupplierLookup)
                Me.AddOwnedForm(picker)
                picker.ShowDialog()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CustomerOpenButton_Click(sender As Object, e As EventArgs)
        Try
            ' ValidateSearchLookUpEdit picks the branch. A valid selection opens the grid for the
            ' customer id taken from EditValue, and otherwise the search window opens on the
            ' lookup so a value can be chosen. Errors here are shown in a message box.
            If GridHelper.ValidateSearchLookUpEdit(CustomerLookup, String.Empty, False, False) Then
                FormLauncher.OpenLookUpSearchGrid(Me, CInt(CustomerLookup.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, CustomerLookup, CallerVerifier.GetString2(-1144101327), Nothing)
            Else
                FormLauncher.OpenLookUpSearch(Me, CustomerLookup, True, Nothing, 3)
            End If
            Return
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(Me, ex.Message)
        End Try
    End Sub

    Private Sub RegionOpenButton_Click(sender As Object, e As EventArgs)
        Try
            ' Same branching as the customer button, but with the edit windows, and errors are
            ' caught with no message.
            If GridHelper.ValidateSearchLookUpEdit(RegionLookup, String.Empty, False, False) Then
                FormLauncher.OpenLookUpEditGrid(Me, CInt(RegionLookup.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, RegionLookup, CallerVerifier.GetString2(-1144101327))
            Else
                FormLauncher.OpenLookUpEdit(Me, RegionLookup)
            End If
            Return
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ProductOpenButton_Click(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(ProductLookup, String.Empty, False, False) Then
                ' With a valid product, its id opens the detail grid; without one, the report list
                ' opens instead, unrelated to any product.
                FormLauncher.OpenGridDetail(Me, CInt(ProductLookup.EditValue), Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
            Else
                FormLauncher.OpenReportList(Me, Nothing, Nothing, String.Empty, True, False, False, False, True)
            End If

            Return
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SupplierOpenButton_Click(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(SupplierLookup, String.Empty, False, False) Then
                ' A valid supplier id opens its grid window; otherwise the list window opens.
                FormLauncher.OpenGridWindow(Me, CInt(SupplierLookup.EditValue), Nothing, String.Empty, Nothing, False, Nothing)
            Else
                FormLauncher.OpenListWindow(Me, Nothing, Nothing, String.Empty, True)
            End If

            Return
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OpenEditorItem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' When the record id is zero or less, no splash and no editor appear, yet the Finally
            ' block still calls CloseForm.
            If _recordId > 0 Then
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                ' If an owned form matching this name exists, it is activated instead of a second
                ' editor being created.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144209488)) Then
                    Dim editor As New GridEditorForm11(_recordId, CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                    Me.AddOwnedForm(editor)
                    editor.Show()
                End If
            End If
            Return
        Catch ex As Exception

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub TypeLookup_EditValueChanged(sender As Object, e As EventArgs) Handles TypeLookup.EditValueChanged
        Try
            ' The status is looked up by appending the raw type value to a query text. An invalid
            ' type, or any failure, leaves the status at DBNull; only a failure also shows the
            ' message.
            If GridHelper.ValidateLookUpEdit(TypeLookup, String.Empty, False, False) Then
                StatusLookup.EditValue = DataAccess2.ExecuteScalarNullable(CallerVerifier.GetString2(-1144209511) & TypeLookup.EditValue)
            Else
                StatusLookup.EditValue = DBNull.Value
            End If

            Return
        Catch ex As Exception
            StatusLookup.EditValue = DBNull.Value
            DevExpress.XtraEditors.XtraMessageBox.Show(Me, ex.Message)
        End Try
    End Sub

    Private Function GetRecordTotal(recordId As Integer) As Decimal
        Try
            ' The query is assembled from fragments, the edition name and the record id. Any
            ' exception returns 0, which a caller cannot tell apart from a real zero total.
            Return DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144209594) & MainMenuHelper.EditionName & CallerVerifier.GetString2(-1144209580) & recordId.ToString() & CallerVerifier.GetString2(-1144100262))
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Private Sub RecalculateFocusedRow()
        Try
            Dim grossAmount As Decimal = 0
            Dim discountAmount As Decimal = 0
            Dim netAmount As Decimal = 0
            Dim taxAmount As Decimal = 0
            Dim totalAmount As Decimal = 0
            ' Gross is the product of the first two cells. For example, 3 and 10 give 30; a
            ' discount percentage of 10 then gives 3 and a net of 27; a tax percentage of 20 gives
            ' 5.4 and a total of 32.4.
            grossAmount = AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144126548))), 8) * AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144212035))), 8)
            discountAmount = grossAmount * (AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144123361))), 8) / 100D)
            ' Net feeds the tax step but is never written back to the grid.
            netAmount = grossAmount - discountAmount
            taxAmount = netAmount * (AppHelper.ParseRoundedDecimal(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144125052))), 8) / 100D)
            totalAmount = netAmount + taxAmount

            ' The flag is raised before each of the four SetRowCellValue calls, not once for all
            ' of them.
            _isFilterActive = True
            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144010416)), grossAmount)
            _isFilterActive = True
            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144122903)), discountAmount)
            _isFilterActive = True
            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144110079)), taxAmount)
            _isFilterActive = True
            MainGridView.SetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(CallerVerifier.GetString2(-1144113078)), totalAmount)
        Catch ex As Exception
        Finally

        End Try
    End Sub
End Class
