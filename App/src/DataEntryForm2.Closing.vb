' Runs the form's shutdown. On closing, it checks for unsaved edits in the dirty flag, the main
' and history grids and both deleted-key lists, then asks whether to save. A failed validation, a
' Cancel answer, or a save that leaves changes pending keeps the form open. Once closed, it stores
' the window bounds, refreshes the lookup selector if there is one, and clears the form from the
' service registry.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DataEntryForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub HandleFormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            FormLauncher.SaveFormBounds(CType(Me, DevExpress.XtraEditors.XtraForm))

            If _lookupSelector IsNot Nothing Then
                GridHelper.RefreshSearchLookUpValue(_lookupSelector)
            End If
            ServiceRegistry.SetDataEntryForm2(Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Function HasPendingChanges() As Boolean
        ' If the scan throws, the function falls through to its default, False, so the close goes
        ' ahead as if nothing were pending.
        Try
            If _isDirty Then Return True
            ' The scan stops at the first row whose state is not Unchanged, and it overwrites
            ' _currentRow as it goes.
            For i As Integer = 0 To _mainGridView.DataRowCount - 1
                _currentRow = _mainGridView.GetDataRow(i)
                If Not (_currentRow.RowState = DataRowState.Unchanged) Then
                    Return True
                End If
            Next
            ' Deletions are tracked in their own list, so a non-empty list counts as a change even
            ' when every grid row is Unchanged.
            If MainDeletedKeys.Count > 0 Then Return True
            For i As Integer = 0 To _historyGridView.DataRowCount - 1
                _currentRow = _historyGridView.GetDataRow(i)
                If Not (_currentRow.RowState = DataRowState.Unchanged) Then
                    Return True
                End If
            Next
            If DeletedKeys.Count > 0 Then Return True
            Return False
        Catch ex As Exception

        End Try
    End Function

    Private Sub HandleFormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Either flag skips the prompt entirely.
            If _closeConfirmed Then Return
            If SaveCompleted Then Return
            If HasPendingChanges() Then
                ' The default button is Button2, which is No, so pressing Enter closes without
                ' saving.
                Dim result = DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247326)), TranslationModule.Translate(CallerVerifier.GetString2(-1144247433)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If result = Windows.Forms.DialogResult.Yes Then
                    ' Invalid input cancels the close before any save is attempted.
                    If Not ValidateInput() Then
                        e.Cancel = True
                        Return
                    End If
                    ' The save runs before the close goes ahead, and a failed save keeps the
                    ' form open. Choosing No falls through and closes without saving.
                    CommitAndSave(Nothing, Nothing)
                    If HasPendingChanges() Then e.Cancel = True
                ElseIf result = System.Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
