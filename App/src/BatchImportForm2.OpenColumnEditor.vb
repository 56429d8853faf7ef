' Handles an open request by showing a new ColumnBulkEditForm over both grid views when
' ActivateOwnedForm returns False.
Partial Public NotInheritable Class BatchImportForm2
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub OnOpenRequested(sender As Object, e As EventArgs)
        If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143569532)) Then
            Dim tx As New ColumnBulkEditForm(ItemsGridView, ListGridView)
            ' Owned forms are closed and minimized along with this form.
            Me.AddOwnedForm(tx)
            tx.Show()
        End If
    End Sub

End Class
