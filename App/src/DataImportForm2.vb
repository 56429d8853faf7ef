' Lets the user pick a leave reason and a leave type from two lookup lists, then submit them as a
' leave application row. On load, each lookup is bound to a query whose first row is a fixed
' prompt, and the submit button state is set. Any change to either lookup rechecks both through
' ValidateLookUpEdit, and the button is enabled only when both pass. The click handler repeats
' those checks with messages, runs an insert inside a transaction and refreshes the record grid
' after a saved row.
Imports DevExpress.XtraEditors

Public Class DataImportForm2
    Private Sub DataImportForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Tag holds the lookup's query so the same text goes to the binding call; the prompt
            ' row is unioned ahead of the text that FormatLabelText returns.
            FirstLookUp.Tag = "select '>Select Rerason<' as ReasonListID, '>Select Rerason<' as ReasonName union all " & DataAccess.FormatLabelText("hr_getleavereason", String.Empty, False) & ""
            GridHelper.BindLookUpFromFile(FirstLookUp, CStr(FirstLookUp.Tag), "ReasonName", "ReasonListID", String.Empty, False, 12)
            SecondLookUp.Tag = "select '>Select Leave Type<' as LeaveListID, '>Select Leave Type<' as LeaveName union all " & DataAccess.FormatLabelText("HR_getSingleLeaveType", String.Empty, False) & ""
            GridHelper.BindLookUpFromFile(SecondLookUp, CStr(SecondLookUp.Tag), "LeaveName", "LeaveListID", String.Empty, False, 12)
            TableValidation()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation sits in Finally, so the form is translated even when binding or
            ' validation throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    Private Sub TableValidation()
        Try
            ' The operator is And, not AndAlso, so both lookups are validated on every call.
            If GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) And GridHelper.ValidateLookUpEdit(FirstLookUp, String.Empty, False, False) Then
                SubmitButton.Enabled = True
            Else
                SubmitButton.Enabled = False
            End If
        Catch
        End Try
    End Sub
    Private Sub SubmitButton_Click(sender As Object, e As EventArgs) Handles SubmitButton.Click
        ' The leave type is checked before the reason, so when both are unset only the leave type
        ' message appears.
        If GridHelper.ValidateLookUpEdit(SecondLookUp, String.Empty, False, False) = False Then
            XtraMessageBox.Show(TranslationModule.Translate("Please Select Leave Type"), TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If GridHelper.ValidateLookUpEdit(FirstLookUp, String.Empty, False, False) = False Then
            XtraMessageBox.Show(TranslationModule.Translate("Please Select Leave Reason"), TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' When IsDirty is not True, a click that passes validation does nothing.
        If DataAccess.IsDirty = True Then
            ' Disabling the button blocks repeat clicks during the call, and Finally re-enables it
            ' whether the insert succeeds or throws.
            SubmitButton.Enabled = False
            Try
                ' Each single quote in a value is doubled so it stays inside its SQL string
                ' literal; the statement is kept in ControlTypeName and passed to the executor.
                DataAccess.ControlTypeName = "Declare @Sub sysname select @Sub=DB_NAME()" & vbCrLf & _
                        "insert into  [HR_PAYER_LEAVE_APPLIC]  ([LeaveSubSystem],[LeaveCode], [LeaveListID], [LeaveReasonCode], [SortBY]) " & _
                        "values ('" & Replace(FirstLookUp.Text, "'", "''") & "','" & Replace(Convert.ToString(FirstLookUp.EditValue), "'", "''") & "','" & "" & Replace(SecondLookUp.EditValue.ToString, "'", "''")
                Dim affectedRows As Integer = 0
                Call DataAccess.ExecuteNonQueryTransactionAt(DataAccess.ControlTypeName, DataAccess.ConnectionString, affectedRows, 30)
                ' A rejected insert is reported by ExecuteNonQueryTransactionAt itself and leaves
                ' affectedRows at 0, so the list and the sent notice follow a saved row only.
                If affectedRows > 0 Then
                    Call ServiceRegistry.GetRecordGridForm61().LoadData()
                    GridHelper.ShowErrorAlert(TranslationModule.Translate("Leave Application has been Succssessfully Sent to Server"), 5000)
                End If
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                SubmitButton.Enabled = True
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Both change handlers re-run TableValidation so the button follows the current pair of
    ''' selections.
    ''' </summary>
    Private Sub ComboBoxEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles FirstLookUp.EditValueChanged
        TableValidation()
    End Sub
    Private Sub ImageComboBoxEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles SecondLookUp.EditValueChanged
        TableValidation()
    End Sub
End Class
