' Shows the column bulk-edit window as a form owned by this one, creating it only when
' FormLauncher.ActivateOwnedForm returns False.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class DataEntryForm3
    Inherits XtraForm

    Private Sub OpenChildForm(sender As Object, e As EventArgs)
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143569532)) Then
            Dim childForm = New ColumnBulkEditForm(ItemsView, HistoryView)
            ' In WinForms an owned form stays above its owner and closes along with it.
            Me.AddOwnedForm(childForm)
            childForm.Show()
        End If
    End Sub

End Class
