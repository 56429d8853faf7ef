' Validates the batch entry form before it is saved and opens related windows from event handlers.
' Check runs its checks in a fixed order and stops at the first failure, showing a translated
' message and returning False. Along the way it sets _selectedId to the department's active
' folder. In action modes 2 and 3 it then calls CheckItemExists to count detail rows whose unit
' price is above a reference price. The remaining handlers pass ids from fields or controls to
' FormLauncher.
Imports DevExpress.XtraEditors
Imports AlnoLin

Partial Public NotInheritable Class BatchEntryForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Folder id that OmitedMe passes to FormLauncher.OpenGridDetail.
    ''' </summary>
    Dim _mailFolderId As Integer

    ''' <summary>
    ''' Returns True only if every check passes. The lookups are tested first, then the department,
    ''' dates, grid rows and VAT rate, and the price comparison comes last.
    ''' </summary>
    Private Function Check() As Boolean
        Try
            If Not GridHelper.ValidateSearchLookUpEdit(EmployeeId, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Vui lòng chọn giám đốc ký!"), TranslationModule.Translate(Text), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateSearchLookUpEdit(UserMaNv, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Vui lòng chọn nhân viên lập!"), TranslationModule.Translate(Text), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateSearchLookUpEdit(UserThucHien, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Vui lòng chọn nhân viên thực hiện!"), TranslationModule.Translate(Text), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' DepartmentId keeps the chosen department id in Tag rather than EditValue, so zero
            ' means no department has been picked.
            If DepartmentId.Tag = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Vui lòng chọn phòng ban thực hiện!"), TranslationModule.Translate(Text), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateSearchLookUpEdit(DateBegin, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Vui lòng chọn ngày bắt đầu!"), TranslationModule.Translate(Text), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Not GridHelper.ValidateSearchLookUpEdit(DateEnd, String.Empty, False, False) Then
                XtraMessageBox.Show(TranslationModule.Translate("Vui lòng chọn ngày kết thúc!"), TranslationModule.Translate(Text), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' Finds the department's child folder with Status=1. A zero result is treated as
            ' having no usable folder and blocks saving.
            _selectedId = DataAccess2.ExecuteScalarInt("SELECT FolderId FROM core_folder where ParentId =" & CLng(DepartmentId.Tag) & " and Status=1")
            If _selectedId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Vui lòng chọn phòng ban thực hiện!"), TranslationModule.Translate(Text), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            _selectedId = DataAccess2.ExecuteScalarInt("SELECT FolderId FROM core_folder where ParentId =" & CLng(DepartmentId.Tag) & " and Status=1")
            If _selectedId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Vui lòng chọn phòng ban thực hiện!"), TranslationModule.Translate(Text), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' A batch with no detail rows is rejected before the price scan runs, so
            ' CheckItemExists always sees at least one row here.
            If grvData.DataRowCount = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Bạn không thể lưu phiếu khi không có danh mục nguyên liệu!"), TranslationModule.Translate(Text), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' A VatId of zero counts as no tax rate selected.
            If VatId.EditValue = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Bạn chưa chọn thuế suất thu nhập!"), TranslationModule.Translate(Text), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            ' The price comparison applies only in action modes 2 and 3. Other modes skip it.
            If _actionMode = 3 Or _actionMode = 2 Then
                Dim iCount As Integer = CheckItemExists()
                If iCount > 0 Then
                    If _actionMode = 3 Then
                        ' The dialog's default button is No, so Enter does not confirm. Any answer
                        ' other than Yes, including Cancel, aborts the save.
                        If XtraMessageBox.Show(String.Format(TranslationModule.Translate("Mã sản xuất có {0} vật tư có mức giá nhập lớn hơn giá vốn. Bạn có muốn tiếp tục không?"), iCount), TranslationModule.Translate("Cảnh báo"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                            Return False
                        End If
                    Else
                        ' In mode 2 the same condition is a hard stop with no option to continue.
                        XtraMessageBox.Show(String.Format(TranslationModule.Translate("Mã sản xuất có {0} vật tư có mức giá nhập lớn hơn giá vốn, vui lòng kiểm tra lại trước khi phê duyệt!"), iCount), TranslationModule.Translate("Lỗi!"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            ' Any exception from the checks, including one rethrown by CheckItemExists, is shown
            ' to the user and treated as a failed check.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(Text), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Counts the grid data rows where DonGia is greater than the reference price. For example, a
    ''' reference of 10 and a DonGia of 12.5 give −2.5, so the row is counted, while equal values
    ''' are not.
    ''' </summary>
    Private Function CheckItemExists() As Integer
        Try
            Dim i As Integer = 0
            Dim iCount As Integer = 0
            While i <= grvData.DataRowCount - 1
                ' The GiaNhapCty cell is converted to Integer and passed to
                ' ExportHelper.ReadDecimalForId, which supplies the decimal used for comparison.
                Dim dGiaNhapCty As Decimal = ExportHelper.ReadDecimalForId(CInt(grvData.GetRowCellValue(i, grvData.Columns.ColumnByFieldName("GiaNhapCty"))))
                ' DonGia is rounded to 8 decimal places before the subtraction.
                Dim dDonGia As Decimal = AppHelper.ParseRoundedDecimal(grvData.GetRowCellValue(i, grvData.Columns.ColumnByFieldName("DonGia")), 8)
                If (dGiaNhapCty - dDonGia) < 0 Then
                    iCount += 1
                End If
                i += 1
            End While
            Return iCount
        Catch ex As Exception
            ' Rethrown so that Check's handler reports the error instead of the method returning a
            ' misleading count.
            Throw
        End Try
        Return 0
    End Function

    Private Sub OmitedMe(sender As Object, e As EventArgs)
        FormLauncher.OpenGridDetail(Me, _mailFolderId, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
    End Sub

    Private Sub OmitedMe2(sender As Object, e As EventArgs)
        FormLauncher.OpenGridDetail(Me, _pageSize, Nothing, String.Empty, Nothing, False, Nothing, False, False, True)
    End Sub

    Private Sub OmitedMeCate(sender As Object, e As EventArgs)
        ' The editor opens only when the EmployeeId lookup passes validation, so CInt gets a
        ' selected value.
        If GridHelper.ValidateSearchLookUpEdit(EmployeeId, String.Empty, False, False) Then
            FormLauncher.OpenGridEditor(Me, CInt(EmployeeId.EditValue), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    Private Sub OmitedMeDeparment(sender As Object, e As EventArgs)
        ' Nothing opens until a department id has been stored in Tag.
        If DepartmentId.Tag > 0 Then
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(DepartmentId.Tag), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub
End Class
