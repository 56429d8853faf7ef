' Handles the Delete key on three grid views: each handler asks for confirmation in a translated
' message box and, only when the user answers Yes, removes the selected rows of its own grid
' through GridHelper.DeleteSelectedRows2. The handlers share no state and differ only in which
' grid they delete from.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class ConfigurationForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Has no Handles clause, so it runs only where it is attached to a KeyDown event; the deletion
    ''' always targets FirstGridView whatever the sender.
    ''' </summary>
    Private Sub ConfirmAndDeleteFirstOnKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            ' No is the default button, so pressing Enter skips the delete; No and Cancel both
            ' return without deleting.
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Return
            End If
            GridHelper.DeleteSelectedRows2(FirstGridView)
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, deletes from ThirdGridView.
    ''' </summary>
    Private Sub ConfirmAndDeleteSecondOnKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ThirdGridView.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Return
            End If
            GridHelper.DeleteSelectedRows2(ThirdGridView)
        End If
    End Sub

    ''' <summary>
    ''' Same confirmation as the other grids, but deletes from FourthGridView.
    ''' </summary>
    Private Sub ConfirmAndDeleteThirdOnKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles FourthGridView.KeyDown
        If e.KeyCode = Keys.Delete Then
            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                Return
            End If
            GridHelper.DeleteSelectedRows2(FourthGridView)
        End If
    End Sub
End Class
