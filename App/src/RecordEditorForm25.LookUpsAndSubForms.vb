' Handles the record editor's lookups, detail grid (ItemsView) and child windows, with each
' handler driven by a user event. Most handlers read ItemsView's focused row and then validate it,
' delete from it, or open an owned form, which closes and minimises with this one. An owned form
' is created only when ActivateOwnedForm returns False for its key string. Lookup popups are
' rebuilt each time they open: columns are repopulated, the first one hidden and the popup
' best-fitted. recordId gates the edit and print actions, and several handlers swallow exceptions
' while others show a ten-second alert.
Partial Public NotInheritable Class RecordEditorForm25
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Passed unchanged to DocumentEditorForm when printing.
    ''' </summary>
    Private objectType As String
    ''' <summary>
    ''' Zero means the record has not been saved: RunReport refuses to print, and OpenRecord opens
    ''' nothing unless this is positive.
    ''' </summary>
    Private recordId As Integer
    ''' <summary>
    ''' Passed with deletedKeys and ItemsView to the grid helper when the user deletes rows.
    ''' </summary>
    Private detailTableName As String
    Private deletedKeys As List(Of String)
    ''' <summary>
    ''' Repository item handed to the lookup popup opened by ShowLookUpDialog.
    ''' </summary>
    Private objectLookupRepository As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit


    ''' <summary>
    ''' Builds the message from ProductLookup's EditValue only after the lookup passes validation.
    ''' </summary>
    Private Sub ShowSelectedValue(ByVal sender As Object, ByVal e As EventArgs)
        If GridHelper.ValidateSearchLookUpEdit(Me.ProductLookup(), String.Empty, False, False) Then
            FormLauncher.ShowDocumentPreview(Me, "Yêu cầu nhập loại hình: " & Me.ProductLookup().EditValue.ToString & " cho loại công việc", "Thông báo", String.Empty)
        End If
    End Sub
    ''' <summary>
    ''' The constant 8 and recordId are passed straight to the edit dialog; zero or negative ids
    ''' open nothing.
    ''' </summary>
    Private Sub OpenRecord(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If Me.recordId > 0 Then
            FormLauncher.ShowEditDialog(Me, 8, Me.recordId, String.Empty, 0)
        End If
    End Sub

    ''' <summary>
    ''' The prompt defaults to its second button, and both No and Cancel skip deletion. Finally
    ''' reloads the edit value whether the user confirmed, cancelled or hit an error.
    ''' </summary>
    Private Sub DeleteSelected(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Bạn có muốn chấp nhận không?"), TranslationModule.Translate("Xác nhận"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                GridHelper.CollectAndDeleteSelectedRows(Me.ItemsView(), deletedKeys, detailTableName)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Lỗi " & ex.Message.ToString, 10000)
        Finally
            Me.LoadEditValue()
        End Try

    End Sub

    ''' <summary>
    ''' Two independent Try blocks: a failure in the per-column setup is ignored and does not stop
    ''' the max-length step.
    ''' </summary>
    Private Sub ConfigureLookUpColumns(ByVal sender As Object, ByVal e As EventArgs)
        Try

            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            If view.FocusedColumn.FieldName = "ObjectCode" Then
                If TypeOf view.ActiveEditor Is DevExpress.XtraEditors.SearchLookUpEdit Then
                    Dim editor As DevExpress.XtraEditors.SearchLookUpEdit = view.ActiveEditor
                    editor.Properties.PopulateViewColumns()
                    ' Hiding must follow PopulateViewColumns, since that call rebuilds the column
                    ' set.
                    editor.Properties.View.Columns(0).Visible = False
                    editor.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                    editor.Properties.View.BestFitColumns()
                End If
            ElseIf view.FocusedColumn.FieldName = "Account_Code" Then
                ' Focusing Account_Code opens the text entry window at once, by the same checks
                ' used for a click.
                OpenAttachment(Nothing, Nothing)
            End If
        Catch
        End Try
        Try
            ' An Integer Tag on the focused column caps the text editor's length, and Abs makes
            ' negative tags work too: a Tag of -50 gives MaxLength 50.
            If TypeOf Me.ItemsView().FocusedColumn.Tag Is Integer AndAlso TypeOf Me.ItemsView().ActiveEditor Is DevExpress.XtraEditors.TextEdit Then
                Dim re As DevExpress.XtraEditors.TextEdit = Me.ItemsView().ActiveEditor
                re.Properties.MaxLength = System.Math.Abs(Me.ItemsView().FocusedColumn.Tag)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Lỗi " & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Runs whenever a cell edit in ItemsView is committed. Setting e.Valid to False rejects the
    ''' value and shows ErrorText.
    ''' </summary>
    Private Sub ValidateEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles ItemsView.ValidatingEditor
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' Rows whose ObjectCode is DBNull, and values that are not empty, skip these
            ' checks. Any exception is swallowed,
            ' leaving e.Valid as it was.
            If Not view.GetRowCellValue(view.FocusedRowHandle, "ObjectCode") Is DBNull.Value AndAlso AppHelper.IsNullOrEmptyValue(e.Value) Then
                ' Only these four columns are required. Any other column accepts an empty value.
                If view.FocusedColumn.FieldName = "Quantity" Then
                    e.ErrorText = TranslationModule.Translate("Bạn phải nhập Số lượng của cặp TK Nợ - TK Có")
                    e.Valid = False
                ElseIf view.FocusedColumn.FieldName = "Unit_Price" Then
                    e.ErrorText = TranslationModule.Translate("Bạn phải nhập Đơn giá của cặp TK Nợ - TK Có")
                    e.Valid = False
                ElseIf view.FocusedColumn.FieldName = "Amount1" Then
                    e.ErrorText = TranslationModule.Translate("Bạn phải nhập Thành tiền của cặp TK Nợ - TK Có")
                    e.Valid = False
                ElseIf view.FocusedColumn.FieldName = "Description1" Then
                    e.ErrorText = TranslationModule.Translate("Bạn phải nhập Diễn giải của cặp TK Nợ - TK Có")
                    e.Valid = False
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub ShowLookUpDialog(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        FormLauncher.OpenLookUpPopup(Me, objectLookupRepository, Nothing)
    End Sub
    ''' <summary>
    ''' Delegates with Nothing arguments, since ShowLookUpDialog does not read them.
    ''' </summary>
    Private Sub OnLookUpClick(ByVal sender As Object, ByVal e As EventArgs)
        ShowLookUpDialog(Nothing, Nothing)
    End Sub
    Private Sub OpenRowDetail(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' A DBNull ObjectCode means no object is chosen, so nothing opens. If CInt fails on a
            ' non-numeric code, the exception is swallowed.
            If Not Me.ItemsView().GetRowCellValue(Me.ItemsView().FocusedRowHandle, Me.ItemsView().Columns("ObjectCode")) Is DBNull.Value Then
                FormLauncher.OpenGridPopup(Me, CInt(Me.ItemsView().GetRowCellValue(Me.ItemsView().FocusedRowHandle, Me.ItemsView().Columns("ObjectCode"))), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The wait form is closed in Finally, so it disappears even when the child form's constructor
    ''' throws.
    ''' </summary>
    Private Sub OpenSubForm(ByVal sender As Object, ByVal e As EventArgs)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "ACCOUNT_LIST") Then
                Dim po As New GridEditForm4("Standard_New_Account_Code", "Account_Object_Type", String.Empty, "MANAGEMENT_ACCOUNT", True, True, True, Nothing, True)
                Me.AddOwnedForm(po)
                po.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub


    ''' <summary>
    ''' Runs as the product popup opens. The filter is refreshed before the columns are rebuilt. If
    ''' no column has the hidden name, the call throws and the exception is swallowed, so
    ''' best-fitting is skipped.
    ''' </summary>
    Private Sub ConfigureSearchLookUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Try
            Me.UpdateActiveFilter()
            Me.ProductLookup().Properties.PopulateViewColumns()
            Me.ProductLookup().Properties.View.Columns(0).Visible = False
            Me.ProductLookup().Properties.View.Columns("Standard_Pur_Account_Object_Name").Visible = False
            Me.ProductLookup().Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            Me.ProductLookup().Properties.View.BestFitColumns()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Opens nothing unless CategoryLookup validates. Its EditValue is converted with CInt and
    ''' passed to the new form.
    ''' </summary>
    Private Sub OpenEditForm(ByVal sender As Object, ByVal e As EventArgs)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If GridHelper.ValidateLookUpEdit(Me.CategoryLookup(), String.Empty, False, False) Then
                If Not FormLauncher.ActivateOwnedForm(Me, "DEBT_ACCOUNT") Then
                    Dim po As New RecordEditForm7(False, 0, "Account_Object_Type", CInt(Me.CategoryLookup().EditValue), Nothing, Nothing, String.Empty)
                    Me.AddOwnedForm(po)
                    po.Show()
                End If
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub
    Private Sub OpenNewItemForm(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' Passes the notes memo control, and no grid column, to the text entry form.
            Dim po As New TextEntryForm(TranslationModule.Translate("Đối tượng"), Me.GetNotesMemo(), 1, String.Empty, Nothing, Nothing)
            Me.AddOwnedForm(po)
            po.Show()
        Catch
        End Try
    End Sub

    Private Sub OpenAttachment(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' And, not AndAlso, evaluates both conditions every time. A row needs a non-empty
            ' Account_Object_Type and must not be a group row.
            If Not AppHelper.IsNullOrEmptyValue(Me.ItemsView().GetRowCellValue(Me.ItemsView().FocusedRowHandle, Me.ItemsView().Columns("Account_Object_Type"))) And Not Me.ItemsView().IsGroupRow(Me.ItemsView().FocusedRowHandle) Then
                Dim accountCode As String = AppHelper.ToStringOrEmpty(Me.ItemsView().GetRowCellValue(Me.ItemsView().FocusedRowHandle, Me.ItemsView().Columns("Account_Code")))
                ' Hands over the current Account_Code text, with ItemsView and its Account_Code
                ' column.
                Dim po As New TextEntryForm(TranslationModule.Translate("Đối tượng"), Nothing, 1, accountCode, Me.ItemsView(), Me.ItemsView().Columns("Account_Code"))
                Me.AddOwnedForm(po)
                po.Show()
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Bạn phải chọn chi tiết đối tượng! (Nếu không có, hãy thêm vào danh mục)"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Lỗi " & ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' If either cast yields Nothing, the NullReferenceException that follows is caught and shown
    ''' as an alert.
    ''' </summary>
    Private Sub HandleGridMouseDown(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim mouseArgs As DevExpress.Utils.DXMouseEventArgs = TryCast(e, DevExpress.Utils.DXMouseEventArgs)
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(mouseArgs.Location)
            If hi.InRow OrElse hi.InRowCell Then
                ' Clicks that hit no column give "-1", which never equals a translated caption.
                Dim colName As String = If(hi.Column Is Nothing, "-1", hi.Column.GetCaption)
                ' Matches on the translated caption, not the field name, so renaming the caption's
                ' translation stops this from firing.
                If colName = TranslationModule.Translate("Đối tượng") Then
                    Me.OpenAttachment(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert("Lỗi " & ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub RunReport(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles GetPrintItem.ItemClick
        Try
            ' Exit Sub inside Try still runs Finally, so the button is re-enabled and CloseForm
            ' runs with no wait form shown.
            If Me.recordId = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Vui lòng lưu chứng từ!", "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Disabled while the report form is being opened, so repeated clicks cannot start a
            ' second launch. Finally always re-enables it.
            Me.GetPrintItem().Enabled = False
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, "VOUCHER_PRINT") Then
                Dim po As New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, Me.objectType, "VOUCHER_REPORT", "Account_Object_Type", Me.recordId, String.Empty)
                Me.AddOwnedForm(po)
                po.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            Me.GetPrintItem().Enabled = True
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
End Class
