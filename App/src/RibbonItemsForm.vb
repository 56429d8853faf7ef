' Partial, non-inheritable DevExpress form that subscribes a handler to its own Load event.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class RibbonItemsForm
    Inherits XtraForm

    Private Sub HandleFormEvent(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
