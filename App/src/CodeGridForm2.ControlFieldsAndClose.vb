' Declares the form's text boxes, labels and buttons as WithEvents fields, and passes the form to
' FormLauncher.SaveFormBounds once it has closed.
Partial Public NotInheritable Class CodeGridForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declaring these as WithEvents lets Handles clauses elsewhere in the class attach to their
    ''' events.
    ''' </summary>
    Friend WithEvents _noteText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _ownerText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _searchText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _unitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _currencyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _applyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _closeButton As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' FormClosed fires only after closing can no longer be cancelled, so the form is passed on
    ''' only when it is really going away.
    ''' </summary>
    Private Sub HandleFormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub
End Class
